Partial Class frmLPMain3
	Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 515)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1084, 98)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 37
        Me.PanelEx2.Text = "PanelEx2"
        '
        'lblinfo
        '
        Me.lblinfo.BackColor = System.Drawing.Color.Transparent
        Me.lblinfo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblinfo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblinfo.BackgroundStyle.BorderBottomWidth = 2
        Me.lblinfo.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblinfo.BackgroundStyle.BorderLeftColor = System.Drawing.Color.White
        Me.lblinfo.BackgroundStyle.BorderLeftWidth = 2
        Me.lblinfo.BackgroundStyle.BorderLightGradientAngle = 0
        Me.lblinfo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblinfo.BackgroundStyle.BorderRightColor = System.Drawing.Color.Navy
        Me.lblinfo.BackgroundStyle.BorderRightWidth = 2
        Me.lblinfo.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblinfo.BackgroundStyle.BorderTopColor = System.Drawing.Color.Navy
        Me.lblinfo.BackgroundStyle.BorderTopWidth = 2
        Me.lblinfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblinfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfo.ForeColor = System.Drawing.Color.Black
        Me.lblinfo.Location = New System.Drawing.Point(72, 0)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(1012, 98)
        Me.lblinfo.TabIndex = 3
        Me.lblinfo.Text = "LabelX3"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.BackColor = System.Drawing.Color.Navy
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelX2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(72, 98)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "★ 안 내  ★"
        '
        'pnlGood
        '
        Me.pnlGood.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlGood.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlGood.Controls.Add(Me.ButtonX3)
        Me.pnlGood.Controls.Add(Me.ButtonX2)
        Me.pnlGood.Controls.Add(Me.ButtonX1)
        Me.pnlGood.Controls.Add(Me.btnYcg_H)
        Me.pnlGood.Controls.Add(Me.btnOut2)
        Me.pnlGood.Controls.Add(Me.btnOut1)
        Me.pnlGood.Controls.Add(Me.btnYc_H)
        Me.pnlGood.Controls.Add(Me.btnNYc_L)
        Me.pnlGood.Controls.Add(Me.btnNYc_H)
        Me.pnlGood.Controls.Add(Me.btnyo_L)
        Me.pnlGood.Controls.Add(Me.btnAdl2)
        Me.pnlGood.Controls.Add(Me.btnadl1)
        Me.pnlGood.Controls.Add(Me.btnweight)
        Me.pnlGood.Controls.Add(Me.btnhba1c)
        Me.pnlGood.Controls.Add(Me.btndn_L)
        Me.pnlGood.Controls.Add(Me.btndn_H)
        Me.pnlGood.Controls.Add(Me.btnMMSE)
        Me.pnlGood.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlGood.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGood.Location = New System.Drawing.Point(0, 613)
        Me.pnlGood.Name = "pnlGood"
        Me.pnlGood.Size = New System.Drawing.Size(1084, 54)
        Me.pnlGood.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlGood.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlGood.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlGood.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlGood.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlGood.Style.GradientAngle = 90
        Me.pnlGood.TabIndex = 13
        Me.pnlGood.Visible = False
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.BackColor = System.Drawing.Color.DimGray
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(15, 39)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(55, 14)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 16
        Me.ButtonX3.Text = "해당 안됨"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.BackColor = System.Drawing.Color.DodgerBlue
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(15, 9)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(55, 14)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 15
        Me.ButtonX2.Text = "적합"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.Red
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(15, 24)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(55, 14)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 14
        Me.ButtonX1.Text = "부적합"
        '
        'btnYcg_H
        '
        Me.btnYcg_H.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnYcg_H.BackColor = System.Drawing.Color.Red
        Me.btnYcg_H.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnYcg_H.Location = New System.Drawing.Point(527, 31)
        Me.btnYcg_H.Name = "btnYcg_H"
        Me.btnYcg_H.Size = New System.Drawing.Size(97, 18)
        Me.btnYcg_H.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnYcg_H.TabIndex = 13
        Me.btnYcg_H.Text = "욕창개선_고"
        '
        'btnOut2
        '
        Me.btnOut2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOut2.BackColor = System.Drawing.Color.Red
        Me.btnOut2.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnOut2.Location = New System.Drawing.Point(757, 28)
        Me.btnOut2.Name = "btnOut2"
        Me.btnOut2.Size = New System.Drawing.Size(97, 18)
        Me.btnOut2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOut2.TabIndex = 12
        Me.btnOut2.Text = "방밖_치매제외"
        Me.btnOut2.Visible = False
        '
        'btnOut1
        '
        Me.btnOut1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOut1.BackColor = System.Drawing.Color.Red
        Me.btnOut1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnOut1.Location = New System.Drawing.Point(420, 31)
        Me.btnOut1.Name = "btnOut1"
        Me.btnOut1.Size = New System.Drawing.Size(97, 18)
        Me.btnOut1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOut1.TabIndex = 11
        Me.btnOut1.Text = "방밖나오기"
        '
        'btnYc_H
        '
        Me.btnYc_H.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnYc_H.BackColor = System.Drawing.Color.Red
        Me.btnYc_H.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnYc_H.Location = New System.Drawing.Point(318, 31)
        Me.btnYc_H.Name = "btnYc_H"
        Me.btnYc_H.Size = New System.Drawing.Size(96, 18)
        Me.btnYc_H.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnYc_H.TabIndex = 10
        Me.btnYc_H.Text = "욕창악화"
        '
        'btnNYc_L
        '
        Me.btnNYc_L.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNYc_L.BackColor = System.Drawing.Color.Red
        Me.btnNYc_L.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnNYc_L.Location = New System.Drawing.Point(754, 9)
        Me.btnNYc_L.Name = "btnNYc_L"
        Me.btnNYc_L.Size = New System.Drawing.Size(97, 18)
        Me.btnNYc_L.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNYc_L.TabIndex = 9
        Me.btnNYc_L.Text = "새로운욕창_저"
        Me.btnNYc_L.Visible = False
        '
        'btnNYc_H
        '
        Me.btnNYc_H.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNYc_H.BackColor = System.Drawing.Color.Red
        Me.btnNYc_H.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnNYc_H.Location = New System.Drawing.Point(215, 31)
        Me.btnNYc_H.Name = "btnNYc_H"
        Me.btnNYc_H.Size = New System.Drawing.Size(97, 18)
        Me.btnNYc_H.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNYc_H.TabIndex = 8
        Me.btnNYc_H.Text = "새로운욕창"
        '
        'btnyo_L
        '
        Me.btnyo_L.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnyo_L.BackColor = System.Drawing.Color.Red
        Me.btnyo_L.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnyo_L.Location = New System.Drawing.Point(110, 31)
        Me.btnyo_L.Name = "btnyo_L"
        Me.btnyo_L.Size = New System.Drawing.Size(97, 18)
        Me.btnyo_L.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnyo_L.TabIndex = 7
        Me.btnyo_L.Text = "요실금"
        '
        'btnAdl2
        '
        Me.btnAdl2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdl2.BackColor = System.Drawing.Color.Red
        Me.btnAdl2.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnAdl2.Location = New System.Drawing.Point(878, 18)
        Me.btnAdl2.Name = "btnAdl2"
        Me.btnAdl2.Size = New System.Drawing.Size(97, 19)
        Me.btnAdl2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdl2.TabIndex = 6
        Me.btnAdl2.Text = "ADL감퇴_치매제외"
        Me.btnAdl2.Visible = False
        '
        'btnadl1
        '
        Me.btnadl1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnadl1.BackColor = System.Drawing.Color.Red
        Me.btnadl1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnadl1.Location = New System.Drawing.Point(527, 9)
        Me.btnadl1.Name = "btnadl1"
        Me.btnadl1.Size = New System.Drawing.Size(97, 19)
        Me.btnadl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnadl1.TabIndex = 5
        Me.btnadl1.Text = "ADL감퇴"
        '
        'btnweight
        '
        Me.btnweight.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnweight.BackColor = System.Drawing.Color.Red
        Me.btnweight.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnweight.Location = New System.Drawing.Point(420, 9)
        Me.btnweight.Name = "btnweight"
        Me.btnweight.Size = New System.Drawing.Size(97, 19)
        Me.btnweight.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnweight.TabIndex = 4
        Me.btnweight.Text = "체중측정"
        '
        'btnhba1c
        '
        Me.btnhba1c.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnhba1c.BackColor = System.Drawing.Color.Red
        Me.btnhba1c.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnhba1c.Location = New System.Drawing.Point(317, 9)
        Me.btnhba1c.Name = "btnhba1c"
        Me.btnhba1c.Size = New System.Drawing.Size(97, 19)
        Me.btnhba1c.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnhba1c.TabIndex = 3
        Me.btnhba1c.Text = "HbA1c"
        '
        'btndn_L
        '
        Me.btndn_L.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndn_L.BackColor = System.Drawing.Color.Red
        Me.btndn_L.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btndn_L.Location = New System.Drawing.Point(981, 6)
        Me.btndn_L.Name = "btndn_L"
        Me.btndn_L.Size = New System.Drawing.Size(97, 19)
        Me.btndn_L.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndn_L.TabIndex = 2
        Me.btndn_L.Text = "도뇨_저"
        Me.btndn_L.Visible = False
        '
        'btndn_H
        '
        Me.btndn_H.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndn_H.BackColor = System.Drawing.Color.DimGray
        Me.btndn_H.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btndn_H.Location = New System.Drawing.Point(215, 9)
        Me.btndn_H.Name = "btndn_H"
        Me.btndn_H.Size = New System.Drawing.Size(97, 19)
        Me.btndn_H.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndn_H.TabIndex = 1
        Me.btndn_H.Text = "유치도뇨관"
        '
        'btnMMSE
        '
        Me.btnMMSE.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMMSE.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnMMSE.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnMMSE.Location = New System.Drawing.Point(110, 9)
        Me.btnMMSE.Name = "btnMMSE"
        Me.btnMMSE.Size = New System.Drawing.Size(97, 19)
        Me.btnMMSE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMMSE.TabIndex = 0
        Me.btnMMSE.Text = "MMSE"
        '
        'PageSliderPage4
        '
        Me.PageSliderPage4.BackColor = System.Drawing.Color.White
        Me.PageSliderPage4.Controls.Add(Me.PanelEx5)
        Me.PageSliderPage4.Controls.Add(Me.PanelEx4)
        Me.PageSliderPage4.ForeColor = System.Drawing.Color.Black
        Me.PageSliderPage4.Location = New System.Drawing.Point(4, 4)
        Me.PageSliderPage4.Name = "PageSliderPage4"
        Me.PageSliderPage4.Size = New System.Drawing.Size(1084, 667)
        Me.PageSliderPage4.TabIndex = 5
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.PanelEx6)
        Me.PanelEx5.Controls.Add(Me.pnlGoodSub)
        Me.PanelEx5.Controls.Add(Me.Bar2)
        Me.PanelEx5.Controls.Add(Me.sprGood)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(0, 38)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1084, 629)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 5
        Me.PanelEx5.Text = "PanelEx5"
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx6.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx6.Location = New System.Drawing.Point(0, 593)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1084, 36)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 11
        Me.PanelEx6.Text = "위 자료는 실제 평가 결과와 차이가 있을수 있습니다.   참고 자료로만 사용하시기 바랍니다."
        '
        'pnlGoodSub
        '
        Me.pnlGoodSub.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlGoodSub.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlGoodSub.Controls.Add(Me.LabelX4)
        Me.pnlGoodSub.Controls.Add(Me.lblGoodSub2)
        Me.pnlGoodSub.Controls.Add(Me.lblDen)
        Me.pnlGoodSub.Controls.Add(Me.LabelX6)
        Me.pnlGoodSub.Controls.Add(Me.lblNum)
        Me.pnlGoodSub.Controls.Add(Me.LabelX3)
        Me.pnlGoodSub.Controls.Add(Me.btnClose)
        Me.pnlGoodSub.Controls.Add(Me.sprGoodSub)
        Me.pnlGoodSub.Controls.Add(Me.lblGoodSub)
        Me.pnlGoodSub.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlGoodSub.Location = New System.Drawing.Point(271, 41)
        Me.pnlGoodSub.Name = "pnlGoodSub"
        Me.pnlGoodSub.Size = New System.Drawing.Size(434, 548)
        Me.pnlGoodSub.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlGoodSub.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlGoodSub.Style.Border = DevComponents.DotNetBar.eBorderType.DoubleLine
        Me.pnlGoodSub.Style.BorderColor.Color = System.Drawing.Color.DimGray
        Me.pnlGoodSub.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlGoodSub.Style.GradientAngle = 90
        Me.pnlGoodSub.TabIndex = 7
        Me.pnlGoodSub.Text = "PanelEx3"
        Me.pnlGoodSub.Visible = False
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(6, 50)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(429, 21)
        Me.LabelX4.TabIndex = 8
        Me.LabelX4.Text = "※ 빨간색 표시 차트는 해당 지표 분자조건에 해당 되지 않는 환자입니다"
        '
        'lblGoodSub2
        '
        Me.lblGoodSub2.AutoSize = True
        Me.lblGoodSub2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGoodSub2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoodSub2.ForeColor = System.Drawing.Color.Black
        Me.lblGoodSub2.Location = New System.Drawing.Point(95, 14)
        Me.lblGoodSub2.Name = "lblGoodSub2"
        Me.lblGoodSub2.Size = New System.Drawing.Size(57, 21)
        Me.lblGoodSub2.TabIndex = 7
        Me.lblGoodSub2.Text = "LabelX2"
        '
        'lblDen
        '
        Me.lblDen.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDen.ForeColor = System.Drawing.Color.Black
        Me.lblDen.Location = New System.Drawing.Point(211, 515)
        Me.lblDen.Name = "lblDen"
        Me.lblDen.Size = New System.Drawing.Size(63, 21)
        Me.lblDen.TabIndex = 6
        Me.lblDen.Text = "LabelX5"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(170, 513)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(45, 23)
        Me.LabelX6.TabIndex = 5
        Me.LabelX6.Text = "분모 :"
        '
        'lblNum
        '
        Me.lblNum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNum.ForeColor = System.Drawing.Color.Black
        Me.lblNum.Location = New System.Drawing.Point(69, 514)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(80, 21)
        Me.lblNum.TabIndex = 4
        Me.lblNum.Text = "lblNum"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(29, 513)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(45, 23)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "분자 :"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(340, 517)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(89, 26)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "종료"
        '
        'sprGoodSub
        '
        Me.sprGoodSub.AccessibleDescription = "sprGoodSub, Sheet1, Row 0, Column 0, "
        Me.sprGoodSub.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprGoodSub.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprGoodSub.Location = New System.Drawing.Point(12, 73)
        Me.sprGoodSub.Name = "sprGoodSub"
        Me.sprGoodSub.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGoodSub_Sheet1, Me.sprGoodSub_Sheet2, Me.sprGoodSub_Sheet3})
        Me.sprGoodSub.Size = New System.Drawing.Size(397, 436)
        Me.sprGoodSub.TabIndex = 1
        Me.sprGoodSub.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Never
        Me.sprGoodSub.TabStripInsertTab = False
        Me.sprGoodSub.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprGoodSub_Sheet1
        '
        Me.sprGoodSub_Sheet1.Reset()
        Me.sprGoodSub_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGoodSub_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGoodSub_Sheet1.ColumnCount = 2
        Me.sprGoodSub_Sheet1.RowCount = 1
        Me.sprGoodSub_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprGoodSub_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprGoodSub_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGoodSub_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprGoodSub_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGoodSub_Sheet1.Columns.Get(0).Width = 121.0!
        Me.sprGoodSub_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGoodSub_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprGoodSub_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGoodSub_Sheet1.Columns.Get(1).Width = 129.0!
        Me.sprGoodSub_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprGoodSub_Sheet1.Rows.Get(0).Height = 23.0!
        Me.sprGoodSub_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprGoodSub_Sheet2
        '
        Me.sprGoodSub_Sheet2.Reset()
        Me.sprGoodSub_Sheet2.SheetName = "Sheet1 (2)"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGoodSub_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGoodSub_Sheet2.ColumnCount = 2
        Me.sprGoodSub_Sheet2.RowCount = 1
        Me.sprGoodSub_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprGoodSub_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprGoodSub_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGoodSub_Sheet2.Columns.Get(0).Label = "차트번호"
        Me.sprGoodSub_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGoodSub_Sheet2.Columns.Get(0).Width = 121.0!
        Me.sprGoodSub_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGoodSub_Sheet2.Columns.Get(1).Label = "수진자명"
        Me.sprGoodSub_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGoodSub_Sheet2.Columns.Get(1).Width = 129.0!
        Me.sprGoodSub_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprGoodSub_Sheet2.Rows.Get(0).Height = 23.0!
        Me.sprGoodSub_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprGoodSub_Sheet3
        '
        Me.sprGoodSub_Sheet3.Reset()
        Me.sprGoodSub_Sheet3.SheetName = "Sheet1 (3)"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGoodSub_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGoodSub_Sheet3.ColumnCount = 2
        Me.sprGoodSub_Sheet3.RowCount = 1
        Me.sprGoodSub_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprGoodSub_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprGoodSub_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGoodSub_Sheet3.Columns.Get(0).Label = "차트번호"
        Me.sprGoodSub_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGoodSub_Sheet3.Columns.Get(0).Width = 121.0!
        Me.sprGoodSub_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGoodSub_Sheet3.Columns.Get(1).Label = "수진자명"
        Me.sprGoodSub_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGoodSub_Sheet3.Columns.Get(1).Width = 129.0!
        Me.sprGoodSub_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprGoodSub_Sheet3.Rows.Get(0).Height = 23.0!
        Me.sprGoodSub_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'lblGoodSub
        '
        Me.lblGoodSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGoodSub.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoodSub.ForeColor = System.Drawing.Color.Black
        Me.lblGoodSub.Location = New System.Drawing.Point(12, 14)
        Me.lblGoodSub.Name = "lblGoodSub"
        Me.lblGoodSub.Size = New System.Drawing.Size(77, 27)
        Me.lblGoodSub.TabIndex = 0
        Me.lblGoodSub.Text = "LabelX2"
        '
        'Bar2
        '
        Me.Bar2.BackColor = System.Drawing.Color.Transparent
        Me.Bar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar2.Location = New System.Drawing.Point(217, 79)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.ProgressColor = System.Drawing.Color.DarkBlue
        Me.Bar2.ProgressTextColor = System.Drawing.Color.Navy
        Me.Bar2.ProgressTextFormat = ""
        Me.Bar2.ProgressTextVisible = True
        Me.Bar2.Size = New System.Drawing.Size(371, 258)
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.Bar2.TabIndex = 2
        Me.Bar2.Visible = False
        '
        'sprGood
        '
        Me.sprGood.AccessibleDescription = "sprGood, 2019, Row 0, Column 0, 1"
        Me.sprGood.BackColor = System.Drawing.Color.White
        Me.sprGood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGood.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprGood.Location = New System.Drawing.Point(0, 0)
        Me.sprGood.Name = "sprGood"
        Me.sprGood.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGood_Sheet1, Me.sprGood_Sheet2})
        Me.sprGood.Size = New System.Drawing.Size(1084, 629)
        Me.sprGood.TabIndex = 1
        Me.sprGood.ActiveSheetIndex = 1
        '
        'sprGood_Sheet1
        '
        Me.sprGood_Sheet1.Reset()
        Me.sprGood_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGood_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGood_Sheet1.ColumnCount = 14
        Me.sprGood_Sheet1.RowCount = 14
        Me.sprGood_Sheet1.ActiveColumnIndex = 1
        Me.sprGood_Sheet1.ActiveRowIndex = 5
        Me.sprGood_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin2", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer)), False, False, False, False, False, True, False, True, "HeaderDefault", "HeaderDefault", "HeaderDefault", "DataAreaDefault", "HeaderDefault")
        Me.sprGood_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
    End Sub

End Class
