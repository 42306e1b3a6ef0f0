Partial Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ExpandablePanel5.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel5.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.ExpandablePanel5.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel5.TitleText = "<b>E. 배설기능</b>"
        '
        'CheckedListBox5
        '
        Me.CheckedListBox5.BackColor = System.Drawing.Color.White
        Me.CheckedListBox5.CheckOnClick = True
        Me.CheckedListBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckedListBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox5.FormattingEnabled = True
        Me.CheckedListBox5.Items.AddRange(New Object() {"대변조절", "소변조절", "배뇨계획", "방광훈련", "규칙적 도뇨", "외부 카테터", "기저귀", "인공루", "유치도뇨관", "해당사항 없음"})
        Me.CheckedListBox5.Location = New System.Drawing.Point(0, 26)
        Me.CheckedListBox5.Name = "CheckedListBox5"
        Me.CheckedListBox5.Size = New System.Drawing.Size(160, 184)
        Me.CheckedListBox5.TabIndex = 4
        '
        'ExpandablePanel4
        '
        Me.ExpandablePanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.ExpandablePanel4.Controls.Add(Me.CheckedListBox4)
        Me.ExpandablePanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel4.HideControlsWhenCollapsed = True
        Me.ExpandablePanel4.Location = New System.Drawing.Point(192, 48)
        Me.ExpandablePanel4.Name = "ExpandablePanel4"
        Me.ExpandablePanel4.Size = New System.Drawing.Size(160, 285)
        Me.ExpandablePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel4.Style.GradientAngle = 90
        Me.ExpandablePanel4.TabIndex = 90
        Me.ExpandablePanel4.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel4.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel4.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel4.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel4.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel4.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.ExpandablePanel4.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel4.TitleText = "<b>D. 신체기능</b>"
        '
        'CheckedListBox4
        '
        Me.CheckedListBox4.BackColor = System.Drawing.Color.White
        Me.CheckedListBox4.CheckOnClick = True
        Me.CheckedListBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckedListBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox4.FormattingEnabled = True
        Me.CheckedListBox4.Items.AddRange(New Object() {"옷벗고 입기", "세수하기", "양치질하기", "목욕하기", "식사하기", "체위변경", "일어나 앉기", "옮겨앉기", "방밖나오기", "화장실사용", "와상", "ADL재활 향상 가능", "ADL재활 수행 가능", "ADL재활 달라짐"})
        Me.CheckedListBox4.Location = New System.Drawing.Point(0, 26)
        Me.CheckedListBox4.Name = "CheckedListBox4"
        Me.CheckedListBox4.Size = New System.Drawing.Size(160, 259)
        Me.CheckedListBox4.TabIndex = 4
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.ExpandablePanel3.Controls.Add(Me.CheckedListBox3)
        Me.ExpandablePanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel3.HideControlsWhenCollapsed = True
        Me.ExpandablePanel3.Location = New System.Drawing.Point(26, 344)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(160, 315)
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 86
        Me.ExpandablePanel3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleText = "<b>C. 인지기능</b>"
        '
        'CheckedListBox3
        '
        Me.CheckedListBox3.BackColor = System.Drawing.Color.White
        Me.CheckedListBox3.CheckOnClick = True
        Me.CheckedListBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckedListBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox3.FormattingEnabled = True
        Me.CheckedListBox3.Items.AddRange(New Object() {"단기기억력", "인식기술", "이해시키는 능력", "의사표현", "망상", "환각", "초조.공격성", "우울/낙담", "불안", "들뜬기분/다행감", "무감동/무관심", "탈억제", "과민/불안정", "이상운동증상/반복행동", "수면/야간행동", "식욕/식습관의 변화", "케어에 대한 저항", "배회", "MMSE실시여부", "MMSE점수", "MMSE검사일"})
        Me.CheckedListBox3.Location = New System.Drawing.Point(0, 26)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.Size = New System.Drawing.Size(160, 289)
        Me.CheckedListBox3.TabIndex = 4
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.ExpandablePanel2.Controls.Add(Me.CheckedListBox2)
        Me.ExpandablePanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel2.HideControlsWhenCollapsed = True
        Me.ExpandablePanel2.Location = New System.Drawing.Point(26, 259)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(160, 79)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 82
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "<b>B. 의식상태</b>"
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.BackColor = System.Drawing.Color.White
        Me.CheckedListBox2.CheckOnClick = True
        Me.CheckedListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckedListBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Items.AddRange(New Object() {"혼수상태", "섬망"})
        Me.CheckedListBox2.Location = New System.Drawing.Point(0, 26)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(160, 53)
        Me.CheckedListBox2.TabIndex = 4
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.ExpandablePanel1.Controls.Add(Me.CheckedListBox1)
        Me.ExpandablePanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel1.HideControlsWhenCollapsed = True
        Me.ExpandablePanel1.Location = New System.Drawing.Point(26, 48)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(160, 203)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 75
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "<b>A. 일반사항</b>"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BackColor = System.Drawing.Color.White
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Items.AddRange(New Object() {"입원일", "요양개시일", "평가구분", "작성일", "1개월 전에 살던 곳", "교육 수준", "수축기혈압", "이완기혈압"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(0, 26)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(160, 177)
        Me.CheckedListBox1.TabIndex = 4
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonX4.Location = New System.Drawing.Point(531, 8)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(67, 32)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 74
        Me.ButtonX4.Text = "조  회"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(275, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 15)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "조회월"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(511, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "월"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(415, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 13)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "년"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(441, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox1.TabIndex = 70
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.White
        Me.ComboBox2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(345, 17)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox2.TabIndex = 69
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonX5.Location = New System.Drawing.Point(608, 8)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(67, 32)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 68
        Me.ButtonX5.Text = "출  력"
        '
        'PageSliderPage1
        '
        Me.PageSliderPage1.BackColor = System.Drawing.Color.White
        Me.PageSliderPage1.Controls.Add(Me.LabelX5)
        Me.PageSliderPage1.Controls.Add(Me.pnlJogun)
        Me.PageSliderPage1.Controls.Add(Me.pnlIng)
        Me.PageSliderPage1.ForeColor = System.Drawing.Color.Black
        Me.PageSliderPage1.Location = New System.Drawing.Point(-2184, 4)
        Me.PageSliderPage1.Name = "PageSliderPage1"
        Me.PageSliderPage1.Size = New System.Drawing.Size(1084, 667)
        Me.PageSliderPage1.TabIndex = 3
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.White
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(161, 280)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(413, 15)
        Me.LabelX5.TabIndex = 66
        Me.LabelX5.Text = "※ 환자평가표가 모두 전송 된후 재분석시에만 [분석]에 체크 하세요!"
        '
        'pnlJogun
        '
        Me.pnlJogun.BackColor = System.Drawing.Color.Transparent
        Me.pnlJogun.Controls.Add(Me.Label15)
        Me.pnlJogun.Controls.Add(Me.cmbJogun)
        Me.pnlJogun.Controls.Add(Me.chkAnaly)
        Me.pnlJogun.Controls.Add(Me.Label6)
        Me.pnlJogun.Controls.Add(Me.Label5)
        Me.pnlJogun.Controls.Add(Me.Label3)
        Me.pnlJogun.Controls.Add(Me.Label4)
        Me.pnlJogun.Controls.Add(Me.cmbMM2)
        Me.pnlJogun.Controls.Add(Me.cmbYY2)
        Me.pnlJogun.Controls.Add(Me.Label2)
        Me.pnlJogun.Controls.Add(Me.Label1)
        Me.pnlJogun.Controls.Add(Me.cmdSend)
        Me.pnlJogun.Controls.Add(Me.cmbMM1)
        Me.pnlJogun.Controls.Add(Me.cmbYY1)
        Me.pnlJogun.ForeColor = System.Drawing.Color.Black
        Me.pnlJogun.Location = New System.Drawing.Point(162, 54)
        Me.pnlJogun.Name = "pnlJogun"
        Me.pnlJogun.Size = New System.Drawing.Size(425, 250)
        Me.pnlJogun.TabIndex = 52
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(140, 158)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "조건"
        '
        'cmbJogun
        '
        Me.cmbJogun.BackColor = System.Drawing.Color.White
        Me.cmbJogun.ForeColor = System.Drawing.Color.Black
        Me.cmbJogun.FormattingEnabled = True
        Me.cmbJogun.Location = New System.Drawing.Point(174, 155)
        Me.cmbJogun.Name = "cmbJogun"
        Me.cmbJogun.Size = New System.Drawing.Size(234, 21)
        Me.cmbJogun.TabIndex = 64
        '
        'chkAnaly
        '
        Me.chkAnaly.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAnaly.ForeColor = System.Drawing.Color.Black
        Me.chkAnaly.Location = New System.Drawing.Point(73, 151)
        Me.chkAnaly.Name = "chkAnaly"
        Me.chkAnaly.Size = New System.Drawing.Size(100, 23)
        Me.chkAnaly.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAnaly.TabIndex = 63
        Me.chkAnaly.Text = "분석"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "종료월"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(16, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "시작월"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(239, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "월"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(143, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "년"
        '
        'cmbMM2
        '
        Me.cmbMM2.BackColor = System.Drawing.Color.White
        Me.cmbMM2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMM2.ForeColor = System.Drawing.Color.Black
        Me.cmbMM2.FormattingEnabled = True
        Me.cmbMM2.Location = New System.Drawing.Point(169, 114)
        Me.cmbMM2.Name = "cmbMM2"
        Me.cmbMM2.Size = New System.Drawing.Size(64, 21)
        Me.cmbMM2.TabIndex = 58
        '
        'cmbYY2
        '
        Me.cmbYY2.BackColor = System.Drawing.Color.White
        Me.cmbYY2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYY2.ForeColor = System.Drawing.Color.Black
        Me.cmbYY2.FormattingEnabled = True
        Me.cmbYY2.Location = New System.Drawing.Point(73, 114)
        Me.cmbYY2.Name = "cmbYY2"
        Me.cmbYY2.Size = New System.Drawing.Size(64, 21)
        Me.cmbYY2.TabIndex = 57
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(239, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "월"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(143, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "년"
        '
        'cmdSend
        '
        Me.cmdSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSend.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSend.Location = New System.Drawing.Point(304, 78)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(105, 52)
        Me.cmdSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSend.Symbol = ChrW(&HF019)
        Me.cmdSend.TabIndex = 54
        Me.cmdSend.Text = "전송/분석"
        '
        'cmbMM1
        '
        Me.cmbMM1.BackColor = System.Drawing.Color.White
        Me.cmbMM1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMM1.ForeColor = System.Drawing.Color.Black
        Me.cmbMM1.FormattingEnabled = True
        Me.cmbMM1.Location = New System.Drawing.Point(169, 75)
        Me.cmbMM1.Name = "cmbMM1"
        Me.cmbMM1.Size = New System.Drawing.Size(64, 21)
        Me.cmbMM1.TabIndex = 53
        '
        'cmbYY1
        '
        Me.cmbYY1.BackColor = System.Drawing.Color.White
        Me.cmbYY1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYY1.ForeColor = System.Drawing.Color.Black
        Me.cmbYY1.FormattingEnabled = True
        Me.cmbYY1.Location = New System.Drawing.Point(73, 75)
        Me.cmbYY1.Name = "cmbYY1"
        Me.cmbYY1.Size = New System.Drawing.Size(64, 21)
        Me.cmbYY1.TabIndex = 52
        '
        'pnlIng
        '
        Me.pnlIng.BackColor = System.Drawing.Color.Transparent
        Me.pnlIng.Controls.Add(Me.lblInfo3)
        Me.pnlIng.Controls.Add(Me.lblInfo2)
        Me.pnlIng.Controls.Add(Me.lblInfo1)
        Me.pnlIng.Controls.Add(Me.bar)
        Me.pnlIng.ForeColor = System.Drawing.Color.Black
        Me.pnlIng.Location = New System.Drawing.Point(137, 27)
        Me.pnlIng.Name = "pnlIng"
        Me.pnlIng.Size = New System.Drawing.Size(473, 318)
        Me.pnlIng.TabIndex = 54
        Me.pnlIng.Visible = False
        '
        'lblInfo3
        '
        Me.lblInfo3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo3.ForeColor = System.Drawing.Color.Black
        Me.lblInfo3.Location = New System.Drawing.Point(30, 279)
        Me.lblInfo3.Name = "lblInfo3"
        Me.lblInfo3.Size = New System.Drawing.Size(412, 27)
        Me.lblInfo3.TabIndex = 58
        Me.lblInfo3.Text = "LabelX5"
        '
        'lblInfo2
        '
        Me.lblInfo2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo2.ForeColor = System.Drawing.Color.Black
        Me.lblInfo2.Location = New System.Drawing.Point(30, 250)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(412, 27)
        Me.lblInfo2.TabIndex = 57
        Me.lblInfo2.Text = "LabelX4"
        '
        'lblInfo1
        '
        Me.lblInfo1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo1.ForeColor = System.Drawing.Color.Black
        Me.lblInfo1.Location = New System.Drawing.Point(30, 221)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(412, 27)
        Me.lblInfo1.TabIndex = 56
        Me.lblInfo1.Text = "LabelX3"
        '
        'bar
        '
        Me.bar.BackColor = System.Drawing.Color.White
        Me.bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.bar.Location = New System.Drawing.Point(34, 3)
        Me.bar.Name = "bar"
        Me.bar.ProgressColor = System.Drawing.Color.DarkBlue
        Me.bar.ProgressTextColor = System.Drawing.Color.Navy
        Me.bar.ProgressTextVisible = True
        Me.bar.Size = New System.Drawing.Size(403, 210)
        Me.bar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.bar.TabIndex = 54
        '
        'PageSliderPage3
        '
        Me.PageSliderPage3.BackColor = System.Drawing.Color.White
        Me.PageSliderPage3.Controls.Add(Me.PanelEx3)
        Me.PageSliderPage3.Controls.Add(Me.pnlAnly)
        Me.PageSliderPage3.Controls.Add(Me.PanelEx2)
        Me.PageSliderPage3.Controls.Add(Me.pnlGood)
        Me.PageSliderPage3.ForeColor = System.Drawing.Color.Black
        Me.PageSliderPage3.Location = New System.Drawing.Point(-1090, 4)
        Me.PageSliderPage3.Name = "PageSliderPage3"
        Me.PageSliderPage3.Size = New System.Drawing.Size(1084, 667)
        Me.PageSliderPage3.TabIndex = 4
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.sprList2)
        Me.PanelEx3.Controls.Add(Me.sprList)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 54)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1084, 461)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 44
        Me.PanelEx3.Text = "PanelEx3"
        '
        'sprList2
        '
        Me.sprList2.AccessibleDescription = "sprList2, Sheet1, Row 0, Column 0, "
        Me.sprList2.BackColor = System.Drawing.Color.White
        Me.sprList2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList2.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprList2.Location = New System.Drawing.Point(0, 0)
        Me.sprList2.Name = "sprList2"
        Me.sprList2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList2_Sheet1})
        Me.sprList2.Size = New System.Drawing.Size(1084, 461)
        Me.sprList2.TabIndex = 50
        '
        'sprList2_Sheet1
        '
        Me.sprList2_Sheet1.Reset()
        Me.sprList2_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList2_Sheet1.ColumnCount = 22
        Me.sprList2_Sheet1.RowCount = 1
        Me.sprList2_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.sprList2_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprList2_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList2_Sheet1.Cells.Get(0, 3).Value = "차트번호"
        Me.sprList2_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList2_Sheet1.Cells.Get(0, 4).Value = "수진자명"
        Me.sprList2_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList2_Sheet1.Cells.Get(0, 5).Value = "요양개시일"
        Me.sprList2_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "C"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "D"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "E"
        Me.sprList2_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        Me.sprList2_Sheet1.ColumnHeader.Visible = False
        Me.sprList2_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprList2_Sheet1.Columns.Get(1).Visible = False
        Me.sprList2_Sheet1.Columns.Get(1).Width = 20.0!
        TextCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType1.WordWrap = True
        Me.sprList2_Sheet1.Columns.Get(2).CellType = TextCellType1
        Me.sprList2_Sheet1.Columns.Get(2).Locked = True
        Me.sprList2_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(2).Visible = False
        Me.sprList2_Sheet1.Columns.Get(2).Width = 20.0!
        TextCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType2.WordWrap = True
        Me.sprList2_Sheet1.Columns.Get(3).CellType = TextCellType2
        Me.sprList2_Sheet1.Columns.Get(3).Locked = True
        Me.sprList2_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(3).Width = 86.0!
        TextCellType3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType3.WordWrap = True
        Me.sprList2_Sheet1.Columns.Get(4).CellType = TextCellType3
        Me.sprList2_Sheet1.Columns.Get(4).Locked = True
        Me.sprList2_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(4).Width = 87.0!
        TextCellType4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(5).CellType = TextCellType4
        Me.sprList2_Sheet1.Columns.Get(5).Locked = True
        Me.sprList2_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(5).Width = 80.0!
        TextCellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(6).CellType = TextCellType5
        Me.sprList2_Sheet1.Columns.Get(6).Locked = True
        Me.sprList2_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(7).CellType = TextCellType6
        Me.sprList2_Sheet1.Columns.Get(7).Locked = True
        Me.sprList2_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(7).Width = 59.0!
        TextCellType7.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(8).CellType = TextCellType7
        Me.sprList2_Sheet1.Columns.Get(8).Locked = True
        Me.sprList2_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType8.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(9).CellType = TextCellType8
        Me.sprList2_Sheet1.Columns.Get(9).Locked = True
        Me.sprList2_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType9.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(10).CellType = TextCellType9
        Me.sprList2_Sheet1.Columns.Get(10).Locked = True
        Me.sprList2_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType10.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(11).CellType = TextCellType10
        Me.sprList2_Sheet1.Columns.Get(11).Locked = True
        Me.sprList2_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType11.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(12).CellType = TextCellType11
        Me.sprList2_Sheet1.Columns.Get(12).Locked = True
        Me.sprList2_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType12.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(13).CellType = TextCellType12
        Me.sprList2_Sheet1.Columns.Get(13).Locked = True
        Me.sprList2_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType13.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(14).CellType = TextCellType13
        Me.sprList2_Sheet1.Columns.Get(14).Locked = True
        Me.sprList2_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType14.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(15).CellType = TextCellType14
        Me.sprList2_Sheet1.Columns.Get(15).Locked = True
        Me.sprList2_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType15.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(16).CellType = TextCellType15
        Me.sprList2_Sheet1.Columns.Get(16).Locked = True
        Me.sprList2_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType16.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(17).CellType = TextCellType16
        Me.sprList2_Sheet1.Columns.Get(17).Locked = True
        Me.sprList2_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType17.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(18).CellType = TextCellType17
        Me.sprList2_Sheet1.Columns.Get(18).Locked = True
        Me.sprList2_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType18.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprList2_Sheet1.Columns.Get(19).CellType = TextCellType18
        Me.sprList2_Sheet1.Columns.Get(19).Locked = True
        Me.sprList2_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprList2_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList2_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.RowHeader.Visible = False
        Me.sprList2_Sheet1.Rows.Default.Height = 25.0!
        Me.sprList2_Sheet1.Rows.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.sprList2_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList2_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList2_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList2_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprList2_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.BackColor = System.Drawing.Color.White
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1084, 461)
        Me.sprList.TabIndex = 51
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
    End Sub
End Class
