Partial Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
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
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        TabItem410.AttachedControl = SuperTabControlPanel42
        TabItem410.GlobalItem = False
        TabItem410.Name = "TabItem410"
        TabItem410.Text = "희귀질환5"
        TabItem410.Visible = False
        'SuperTabControlPanel43
        SuperTabControlPanel43.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel43.Location = New System.Drawing.Point(0, 52)
        SuperTabControlPanel43.Name = "SuperTabControlPanel43"
        SuperTabControlPanel43.Size = New System.Drawing.Size(828, 122)
        SuperTabControlPanel43.TabIndex = 0
        SuperTabControlPanel43.TabItem = TabItem49
        'TabItem49
        TabItem49.AttachedControl = SuperTabControlPanel43
        TabItem49.GlobalItem = False
        TabItem49.Name = "TabItem49"
        TabItem49.Text = "희귀질환4"
        TabItem49.Visible = False
        'SuperTabControlPanel44
        SuperTabControlPanel44.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel44.Location = New System.Drawing.Point(0, 52)
        SuperTabControlPanel44.Name = "SuperTabControlPanel44"
        SuperTabControlPanel44.Size = New System.Drawing.Size(828, 122)
        SuperTabControlPanel44.TabIndex = 0
        SuperTabControlPanel44.TabItem = TabItem48
        'TabItem48
        TabItem48.AttachedControl = SuperTabControlPanel44
        TabItem48.GlobalItem = False
        TabItem48.Name = "TabItem48"
        TabItem48.Text = "희귀질환3"
        TabItem48.Visible = False
        'SuperTabControlPanel45
        SuperTabControlPanel45.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel45.Location = New System.Drawing.Point(0, 52)
        SuperTabControlPanel45.Name = "SuperTabControlPanel45"
        SuperTabControlPanel45.Size = New System.Drawing.Size(828, 122)
        SuperTabControlPanel45.TabIndex = 0
        SuperTabControlPanel45.TabItem = TabItem47
        'TabItem47
        TabItem47.AttachedControl = SuperTabControlPanel45
        TabItem47.GlobalItem = False
        TabItem47.Name = "TabItem47"
        TabItem47.Text = "희귀질환2"
        TabItem47.Visible = False
        'SuperTabControlPanel46
        SuperTabControlPanel46.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel46.Location = New System.Drawing.Point(0, 52)
        SuperTabControlPanel46.Name = "SuperTabControlPanel46"
        SuperTabControlPanel46.Size = New System.Drawing.Size(828, 122)
        SuperTabControlPanel46.TabIndex = 0
        SuperTabControlPanel46.TabItem = TabItem46
        'TabItem46
        TabItem46.AttachedControl = SuperTabControlPanel46
        TabItem46.GlobalItem = False
        TabItem46.Name = "TabItem46"
        TabItem46.Text = "희귀질환1"
        TabItem46.Visible = False
        'SuperTabControlPanel52
        SuperTabControlPanel52.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel52.Location = New System.Drawing.Point(0, 52)
        SuperTabControlPanel52.Name = "SuperTabControlPanel52"
        SuperTabControlPanel52.Size = New System.Drawing.Size(828, 122)
        SuperTabControlPanel52.TabIndex = 0
        SuperTabControlPanel52.TabItem = TabItem44
        'TabItem44
        TabItem44.AttachedControl = SuperTabControlPanel52
        TabItem44.GlobalItem = False
        TabItem44.Name = "TabItem44"
        TabItem44.Text = "편마비"
        TabItem44.Visible = False
        'stiJung
        stiJung.AttachedControl = SuperTabControlPanel8
        stiJung.GlobalItem = False
        stiJung.Name = "stiJung"
        stiJung.Text = "의료중도"
        stiJung.Visible = False
        'Label7
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.White
        Label7.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Label7.ForeColor = System.Drawing.Color.Black
        Label7.Location = New System.Drawing.Point(290, 20)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(52, 15)
        Label7.TabIndex = 66
        Label7.Text = "조회월"
        'Label8
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.White
        Label8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Black
        Label8.Location = New System.Drawing.Point(526, 20)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(20, 13)
        Label8.TabIndex = 65
        Label8.Text = "월"
        'Label9
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.White
        Label9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.Location = New System.Drawing.Point(430, 20)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(20, 13)
        Label9.TabIndex = 64
        Label9.Text = "년"
        'SearchMonthBox
        SearchMonthBox.BackColor = System.Drawing.Color.White
        SearchMonthBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SearchMonthBox.ForeColor = System.Drawing.Color.Black
        SearchMonthBox.FormattingEnabled = True
        SearchMonthBox.Location = New System.Drawing.Point(456, 17)
        SearchMonthBox.Name = "SearchMonthBox"
        SearchMonthBox.Size = New System.Drawing.Size(64, 21)
        SearchMonthBox.TabIndex = 63
        'SearchYearBox
        SearchYearBox.BackColor = System.Drawing.Color.White
        SearchYearBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SearchYearBox.ForeColor = System.Drawing.Color.Black
        SearchYearBox.FormattingEnabled = True
        SearchYearBox.Location = New System.Drawing.Point(360, 17)
        SearchYearBox.Name = "SearchYearBox"
        SearchYearBox.Size = New System.Drawing.Size(64, 21)
        SearchYearBox.TabIndex = 62
        'chkAll
        chkAll.BackColor = System.Drawing.Color.White
        chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        chkAll.ForeColor = System.Drawing.Color.Black
        chkAll.Location = New System.Drawing.Point(696, 7)
        chkAll.Name = "chkAll"
        chkAll.Size = New System.Drawing.Size(43, 23)
        chkAll.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        chkAll.TabIndex = 16
        chkAll.Text = "전체"
        chkAll.Visible = False
        'btnPrint
        btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        btnPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        btnPrint.Location = New System.Drawing.Point(623, 8)
        btnPrint.Name = "btnPrint"
        btnPrint.Size = New System.Drawing.Size(67, 32)
        btnPrint.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        btnPrint.TabIndex = 14
        btnPrint.Text = "출  력"
        'sTabMain
        sTabMain.BackColor = System.Drawing.Color.White
        'sTabMain.ControlBox
        sTabMain.ControlBox.CloseBox.Name = ""
        sTabMain.ControlBox.MenuBox.Name = ""
        sTabMain.ControlBox.Name = ""
        sTabMain.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {sTabMain.ControlBox.MenuBox, sTabMain.ControlBox.CloseBox})
        sTabMain.Controls.Add(SuperTabControlPanel5)
        sTabMain.Controls.Add(SuperTabControlPanel50)
        sTabMain.Controls.Add(SuperTabControlPanel48)
        sTabMain.Controls.Add(lblTitle)
        sTabMain.Controls.Add(SuperTabControlPanel32)
        sTabMain.Controls.Add(SuperTabControlPanel9)
        sTabMain.Controls.Add(SuperTabControlPanel29)
        sTabMain.Controls.Add(SuperTabControlPanel35)
        sTabMain.Controls.Add(SuperTabControlPanel49)
        sTabMain.Controls.Add(SuperTabControlPanel23)
        sTabMain.Controls.Add(SuperTabControlPanel6)
        sTabMain.Font = New System.Drawing.Font("돋움", 8.25!)
        sTabMain.ForeColor = System.Drawing.Color.Black
        sTabMain.Location = New System.Drawing.Point(15, 30)
        sTabMain.Name = "sTabMain"
        sTabMain.ReorderTabsEnabled = True
        sTabMain.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        sTabMain.SelectedTabIndex = 0
        sTabMain.Size = New System.Drawing.Size(862, 66)
        sTabMain.TabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sTabMain.TabIndex = 13
        sTabMain.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        sTabMain.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {stiList, stigrade, TabItem21, TabItem991, TabItem992, TabItem993, TabItem994, TabItem995, TabItem996, TabItem11})
        sTabMain.Visible = False
        'SuperTabControlPanel5
        SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel5.Location = New System.Drawing.Point(0, 54)
        SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        SuperTabControlPanel5.Size = New System.Drawing.Size(862, 12)
        SuperTabControlPanel5.TabIndex = 1
        SuperTabControlPanel5.TabItem = stiList
        'stiList
        stiList.AttachedControl = SuperTabControlPanel5
        stiList.GlobalItem = False
        stiList.Name = "stiList"
        stiList.Text = "평가표 불일치 환자"
        stiList.Visible = False
        'SuperTabControlPanel50
        SuperTabControlPanel50.Controls.Add(Spread21)
        SuperTabControlPanel50.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel50.Location = New System.Drawing.Point(0, 54)
        SuperTabControlPanel50.Name = "SuperTabControlPanel50"
        SuperTabControlPanel50.Size = New System.Drawing.Size(862, 12)
        SuperTabControlPanel50.TabIndex = 0
        SuperTabControlPanel50.TabItem = TabItem21
        'Spread21
        Spread21.AccessibleDescription = "spr11, Sheet1, Row 0, Column 17, "
        Spread21.BackColor = System.Drawing.Color.White
        Spread21.Dock = System.Windows.Forms.DockStyle.Fill
        Spread21.Font = New System.Drawing.Font("돋움", 9.0!)
        Spread21.Location = New System.Drawing.Point(0, 0)
        Spread21.Name = "Spread21"
        Spread21.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {spr21_Sheet1})
        Spread21.Size = New System.Drawing.Size(862, 12)
        Spread21.TabIndex = 9
        'spr21_Sheet1
        spr21_Sheet1.Reset()
        spr21_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        spr21_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        spr21_Sheet1.ColumnCount = 18
        spr21_Sheet1.RowCount = 1
        spr21_Sheet1.ActiveColumnIndex = 17
        spr21_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        spr21_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!)
        spr21_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        spr21_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        spr21_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        spr21_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        spr21_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        spr21_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        spr21_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        TextCellType16.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType16.WordWrap = True
        spr21_Sheet1.Columns.Get(0).CellType = TextCellType16
        spr21_Sheet1.Columns.Get(0).Label = "차트번호"
        spr21_Sheet1.Columns.Get(0).Locked = True
        spr21_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr21_Sheet1.Columns.Get(0).Width = 78.0!
        TextCellType17.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType17.WordWrap = True
        spr21_Sheet1.Columns.Get(1).CellType = TextCellType17
        spr21_Sheet1.Columns.Get(1).Label = "수진자명"
        spr21_Sheet1.Columns.Get(1).Locked = True
        spr21_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr21_Sheet1.Columns.Get(1).Width = 86.0!
        TextCellType18.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType18.WordWrap = True
        spr21_Sheet1.Columns.Get(2).CellType = TextCellType18
        spr21_Sheet1.Columns.Get(2).Label = "요양개시일"
        spr21_Sheet1.Columns.Get(2).Locked = True
        spr21_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr21_Sheet1.Columns.Get(2).Width = 87.0!
        TextCellType19.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(3).CellType = TextCellType19
        spr21_Sheet1.Columns.Get(3).Locked = True
        spr21_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType20.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(4).CellType = TextCellType20
        spr21_Sheet1.Columns.Get(4).Locked = True
        spr21_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType21.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(5).CellType = TextCellType21
        spr21_Sheet1.Columns.Get(5).Locked = True
        spr21_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType22.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(6).CellType = TextCellType22
        spr21_Sheet1.Columns.Get(6).Locked = True
        spr21_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType23.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(7).CellType = TextCellType23
        spr21_Sheet1.Columns.Get(7).Locked = True
        spr21_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType24.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(8).CellType = TextCellType24
        spr21_Sheet1.Columns.Get(8).Locked = True
        spr21_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType25.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(9).CellType = TextCellType25
        spr21_Sheet1.Columns.Get(9).Locked = True
        spr21_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType26.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(10).CellType = TextCellType26
        spr21_Sheet1.Columns.Get(10).Locked = True
        spr21_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType27.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(11).CellType = TextCellType27
        spr21_Sheet1.Columns.Get(11).Locked = True
        spr21_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType28.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(12).CellType = TextCellType28
        spr21_Sheet1.Columns.Get(12).Locked = True
        spr21_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType29.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(13).CellType = TextCellType29
        spr21_Sheet1.Columns.Get(13).Locked = True
        spr21_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType30.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(14).CellType = TextCellType30
        spr21_Sheet1.Columns.Get(14).Locked = True
        spr21_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType31.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(15).CellType = TextCellType31
        spr21_Sheet1.Columns.Get(15).Locked = True
        spr21_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType32.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(16).CellType = TextCellType32
        spr21_Sheet1.Columns.Get(16).Locked = True
        spr21_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType33.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr21_Sheet1.Columns.Get(17).CellType = TextCellType33
        spr21_Sheet1.Columns.Get(17).Locked = True
        spr21_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr21_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        spr21_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        spr21_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.RowHeader.Columns.Default.Resizable = False
        spr21_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        spr21_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        spr21_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.Rows.Default.Height = 25.0!
        spr21_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr21_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr21_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        spr21_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr21_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr21_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'TabItem21
        TabItem21.AttachedControl = SuperTabControlPanel50
        TabItem21.GlobalItem = False
        TabItem21.Name = "TabItem21"
        TabItem21.Text = "체중감소"
        TabItem21.Visible = False
        'SuperTabControlPanel48
        SuperTabControlPanel48.Controls.Add(Spread11)
        SuperTabControlPanel48.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel48.Location = New System.Drawing.Point(0, 54)
        SuperTabControlPanel48.Name = "SuperTabControlPanel48"
        SuperTabControlPanel48.Size = New System.Drawing.Size(862, 12)
        SuperTabControlPanel48.TabIndex = 0
        SuperTabControlPanel48.TabItem = TabItem11
        'Spread11
        Spread11.AccessibleDescription = "spr11, Sheet1, Row 0, Column 17, "
        Spread11.BackColor = System.Drawing.Color.White
        Spread11.Dock = System.Windows.Forms.DockStyle.Fill
        Spread11.Font = New System.Drawing.Font("돋움", 9.0!)
        Spread11.Location = New System.Drawing.Point(0, 0)
        Spread11.Name = "Spread11"
        Spread11.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {spr11_Sheet1})
        Spread11.Size = New System.Drawing.Size(862, 12)
        Spread11.TabIndex = 8
        'spr11_Sheet1
        spr11_Sheet1.Reset()
        spr11_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        spr11_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        spr11_Sheet1.ColumnCount = 18
        spr11_Sheet1.RowCount = 1
        spr11_Sheet1.ActiveColumnIndex = 17
        spr11_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        spr11_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!)
        spr11_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        spr11_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        spr11_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        spr11_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        spr11_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        spr11_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        spr11_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        TextCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType1.WordWrap = True
        spr11_Sheet1.Columns.Get(0).CellType = TextCellType1
        spr11_Sheet1.Columns.Get(0).Label = "차트번호"
        spr11_Sheet1.Columns.Get(0).Locked = True
        spr11_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr11_Sheet1.Columns.Get(0).Width = 78.0!
        TextCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType2.WordWrap = True
        spr11_Sheet1.Columns.Get(1).CellType = TextCellType2
        spr11_Sheet1.Columns.Get(1).Label = "수진자명"
        spr11_Sheet1.Columns.Get(1).Locked = True
        spr11_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr11_Sheet1.Columns.Get(1).Width = 86.0!
        TextCellType3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        TextCellType3.WordWrap = True
        spr11_Sheet1.Columns.Get(2).CellType = TextCellType3
        spr11_Sheet1.Columns.Get(2).Label = "요양개시일"
        spr11_Sheet1.Columns.Get(2).Locked = True
        spr11_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr11_Sheet1.Columns.Get(2).Width = 87.0!
        TextCellType4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(3).CellType = TextCellType4
        spr11_Sheet1.Columns.Get(3).Locked = True
        spr11_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(4).CellType = TextCellType5
        spr11_Sheet1.Columns.Get(4).Locked = True
        spr11_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(5).CellType = TextCellType6
        spr11_Sheet1.Columns.Get(5).Locked = True
        spr11_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType7.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(6).CellType = TextCellType7
        spr11_Sheet1.Columns.Get(6).Locked = True
        spr11_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType8.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(7).CellType = TextCellType8
        spr11_Sheet1.Columns.Get(7).Locked = True
        spr11_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType9.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(8).CellType = TextCellType9
        spr11_Sheet1.Columns.Get(8).Locked = True
        spr11_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType10.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(9).CellType = TextCellType10
        spr11_Sheet1.Columns.Get(9).Locked = True
        spr11_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType11.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(10).CellType = TextCellType11
        spr11_Sheet1.Columns.Get(10).Locked = True
        spr11_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType12.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(11).CellType = TextCellType12
        spr11_Sheet1.Columns.Get(11).Locked = True
        spr11_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType13.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(12).CellType = TextCellType13
        spr11_Sheet1.Columns.Get(12).Locked = True
        spr11_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType14.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(13).CellType = TextCellType14
        spr11_Sheet1.Columns.Get(13).Locked = True
        spr11_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType15.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(14).CellType = TextCellType15
        spr11_Sheet1.Columns.Get(14).Locked = True
        spr11_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType34.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(15).CellType = TextCellType34
        spr11_Sheet1.Columns.Get(15).Locked = True
        spr11_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType35.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(16).CellType = TextCellType35
        spr11_Sheet1.Columns.Get(16).Locked = True
        spr11_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType36.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        spr11_Sheet1.Columns.Get(17).CellType = TextCellType36
        spr11_Sheet1.Columns.Get(17).Locked = True
        spr11_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr11_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        spr11_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        spr11_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.RowHeader.Columns.Default.Resizable = False
        spr11_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        spr11_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        spr11_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.Rows.Default.Height = 25.0!
        spr11_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr11_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr11_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        spr11_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr11_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr11_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'TabItem11
        TabItem11.AttachedControl = SuperTabControlPanel48
        TabItem11.GlobalItem = False
        TabItem11.Name = "TabItem11"
        TabItem11.Text = "욕창관련"
        TabItem11.Visible = False
        'lblTitle
        lblTitle.BackColor = System.Drawing.Color.White
        lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblTitle.ForeColor = System.Drawing.Color.Black
        lblTitle.Location = New System.Drawing.Point(214, 4)
        lblTitle.Name = "lblTitle"
        lblTitle.Size = New System.Drawing.Size(117, 23)
        lblTitle.TabIndex = 2
        lblTitle.Text = "LabelX4"
        'SuperTabControlPanel32
        SuperTabControlPanel32.Controls.Add(Spread996)
        SuperTabControlPanel32.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel32.Location = New System.Drawing.Point(0, 54)
        SuperTabControlPanel32.Name = "SuperTabControlPanel32"
        SuperTabControlPanel32.Size = New System.Drawing.Size(862, 12)
        SuperTabControlPanel32.TabIndex = 0
        SuperTabControlPanel32.TabItem = TabItem996
        'Spread996
        Spread996.AccessibleDescription = "spr996, Sheet1, Row 0, Column 17, "
        Spread996.BackColor = System.Drawing.Color.White
        Spread996.Dock = System.Windows.Forms.DockStyle.Fill
        Spread996.Font = New System.Drawing.Font("돋움", 9.0!)
        Spread996.Location = New System.Drawing.Point(0, 0)
        Spread996.Name = "Spread996"
        Spread996.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {spr996_Sheet1})
        Spread996.Size = New System.Drawing.Size(862, 12)
        Spread996.TabIndex = 8
        'spr996_Sheet1
        spr996_Sheet1.Reset()
        spr996_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        spr996_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        spr996_Sheet1.ColumnCount = 18
        spr996_Sheet1.RowCount = 1
        spr996_Sheet1.ActiveColumnIndex = 17
        spr996_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        spr996_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!)
        spr996_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr996_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr996_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        spr996_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr996_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr996_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr996_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        spr996_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr996_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        spr996_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        spr996_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        spr996_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        spr996_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        spr996_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        spr996_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spr996_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spr996_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
    End Sub

End Class
