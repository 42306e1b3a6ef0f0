Partial Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim CELLTYPE_TEXT_0_0 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CELLTYPE_TEXT_0_17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 18
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.sprList_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "불일치 항목"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "inx1"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Inx2"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        CELLTYPE_TEXT_0_0.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_0.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(0).CellType = CELLTYPE_TEXT_0_0
        Me.sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 78.0!
        CELLTYPE_TEXT_0_1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_1.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(1).CellType = CELLTYPE_TEXT_0_1
        Me.sprList_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 86.0!
        CELLTYPE_TEXT_0_2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_2.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(2).CellType = CELLTYPE_TEXT_0_2
        Me.sprList_Sheet1.Columns.Get(2).Label = "요양개시일"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 87.0!
        CELLTYPE_TEXT_0_3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_3.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(3).CellType = CELLTYPE_TEXT_0_3
        Me.sprList_Sheet1.Columns.Get(3).Label = "불일치 항목"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 515.0!
        CELLTYPE_TEXT_0_4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_4.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(4).CellType = CELLTYPE_TEXT_0_4
        Me.sprList_Sheet1.Columns.Get(4).Label = "inx1"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CELLTYPE_TEXT_0_5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_5.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(5).CellType = CELLTYPE_TEXT_0_5
        Me.sprList_Sheet1.Columns.Get(5).Label = "Inx2"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CELLTYPE_TEXT_0_6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_6.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(6).CellType = CELLTYPE_TEXT_0_6
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CELLTYPE_TEXT_0_7.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_7.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(7).CellType = CELLTYPE_TEXT_0_7
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        CELLTYPE_TEXT_0_8.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_8.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(8).CellType = CELLTYPE_TEXT_0_8
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        CELLTYPE_TEXT_0_9.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_9.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(9).CellType = CELLTYPE_TEXT_0_9
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        CELLTYPE_TEXT_0_10.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_10.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(10).CellType = CELLTYPE_TEXT_0_10
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        CELLTYPE_TEXT_0_11.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_11.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(11).CellType = CELLTYPE_TEXT_0_11
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        CELLTYPE_TEXT_0_12.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_12.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(12).CellType = CELLTYPE_TEXT_0_12
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        CELLTYPE_TEXT_0_13.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_13.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(13).CellType = CELLTYPE_TEXT_0_13
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        CELLTYPE_TEXT_0_14.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_14.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(14).CellType = CELLTYPE_TEXT_0_14
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        CELLTYPE_TEXT_0_15.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_15.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(15).CellType = CELLTYPE_TEXT_0_15
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        CELLTYPE_TEXT_0_16.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_16.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(16).CellType = CELLTYPE_TEXT_0_16
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        CELLTYPE_TEXT_0_17.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.General, FarPoint.Win.VerticalAlignment.Top)
        CELLTYPE_TEXT_0_17.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(17).CellType = CELLTYPE_TEXT_0_17
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Rows.Default.Height = 25.0!
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlAnly
        '
        Me.pnlAnly.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlAnly.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlAnly.Controls.Add(Me.btnSearch)
        Me.pnlAnly.Controls.Add(Me.sTabSub)
        Me.pnlAnly.Controls.Add(Me.Label7)
        Me.pnlAnly.Controls.Add(Me.Label8)
        Me.pnlAnly.Controls.Add(Me.Label9)
        Me.pnlAnly.Controls.Add(Me.SearchMonthBox)
        Me.pnlAnly.Controls.Add(Me.SearchYearBox)
        Me.pnlAnly.Controls.Add(Me.chkAll)
        Me.pnlAnly.Controls.Add(Me.btnPrint)
        Me.pnlAnly.Controls.Add(Me.sTabMain)
        Me.pnlAnly.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlAnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAnly.Location = New System.Drawing.Point(0, 0)
        Me.pnlAnly.Name = "pnlAnly"
        Me.pnlAnly.Size = New System.Drawing.Size(1084, 54)
        Me.pnlAnly.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlAnly.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlAnly.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlAnly.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlAnly.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlAnly.Style.GradientAngle = 90
        Me.pnlAnly.TabIndex = 20
        Me.pnlAnly.Text = "PanelEx3"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSearch.Location = New System.Drawing.Point(546, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(67, 32)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.TabIndex = 67
        Me.btnSearch.Text = "조  회"
        '
        'sTabSub
        '
        Me.sTabSub.BackColor = System.Drawing.Color.White
        Me.sTabSub.ControlBox.CloseBox.Name = ""
        Me.sTabSub.ControlBox.MenuBox.Name = ""
        Me.sTabSub.ControlBox.Name = ""
        Me.sTabSub.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabSub.ControlBox.MenuBox, Me.sTabSub.ControlBox.CloseBox})
        Me.sTabSub.Controls.Add(Me.SuperTabControlPanel7)
        Me.sTabSub.Controls.Add(Me.SuperTabControlPanel8)
        Me.sTabSub.Font = New System.Drawing.Font("돋움", 8.25!)
        Me.sTabSub.ForeColor = System.Drawing.Color.Black
        Me.sTabSub.Location = New System.Drawing.Point(72, 78)
        Me.sTabSub.Name = "sTabSub"
        Me.sTabSub.ReorderTabsEnabled = True
        Me.sTabSub.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sTabSub.SelectedTabIndex = 0
        Me.sTabSub.Size = New System.Drawing.Size(876, 96)
        Me.sTabSub.TabFont = New System.Drawing.Font("돋움", 8.25!)
        Me.sTabSub.TabIndex = 70
        Me.sTabSub.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.sTabSub.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.GoTabItem, Me.stiJung})
        Me.sTabSub.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.VisualStudio2008Dock
        Me.sTabSub.Text = "SuperTabControl2"
        Me.sTabSub.Visible = False
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Controls.Add(Me.sTabGo)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(876, 70)
        Me.SuperTabControlPanel7.TabIndex = 1
        Me.SuperTabControlPanel7.TabItem = Me.GoTabItem
        '
        'sTabGo
        '
        Me.sTabGo.BackColor = System.Drawing.Color.White
        Me.sTabGo.ControlBox.CloseBox.Name = ""
        Me.sTabGo.ControlBox.MenuBox.Name = ""
        Me.sTabGo.ControlBox.Name = ""
        Me.sTabGo.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabGo.ControlBox.MenuBox, Me.sTabGo.ControlBox.CloseBox})
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel4)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel17)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel22)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel24)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel15)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel13)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel12)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel10)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel21)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel20)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel19)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel18)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel16)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel30)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel28)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel27)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel26)
        Me.sTabGo.Controls.Add(Me.SuperTabControlPanel25)
        Me.sTabGo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTabGo.ForeColor = System.Drawing.Color.Black
        Me.sTabGo.Location = New System.Drawing.Point(0, 0)
        Me.sTabGo.Name = "sTabGo"
        Me.sTabGo.ReorderTabsEnabled = True
        Me.sTabGo.SelectedTabFont = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sTabGo.SelectedTabIndex = 0
        Me.sTabGo.Size = New System.Drawing.Size(876, 70)
        Me.sTabGo.TabFont = New System.Drawing.Font("돋움", 8.25!)
        Me.sTabGo.TabIndex = 0
        Me.sTabGo.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.sTabGo.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem31, Me.TabItem32, Me.TabItem33, Me.TabItem34, Me.TabItem35, Me.TabItem36, Me.TabItem37, Me.TabItem38, Me.TabItem39, Me.TabItem310, Me.TabItem311, Me.TabItem312, Me.TabItem313, Me.TabItem314, Me.TabItem315, Me.TabItem316, Me.TabItem317, Me.TabItem318})
        Me.sTabGo.Text = "편마비"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(876, 18)
        Me.SuperTabControlPanel4.TabIndex = 1
        Me.SuperTabControlPanel4.TabItem = Me.TabItem31
        '
        'TabItem31
        '
        Me.TabItem31.AttachedControl = Me.SuperTabControlPanel4
        Me.TabItem31.GlobalItem = False
        Me.TabItem31.Name = "sti31"
        Me.TabItem31.Text = "뇌성마비"
        Me.TabItem31.Visible = False
        '
        'SuperTabControlPanel17
        '
        Me.SuperTabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel17.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel17.Name = "SuperTabControlPanel17"
        Me.SuperTabControlPanel17.Size = New System.Drawing.Size(862, 1)
        Me.SuperTabControlPanel17.TabIndex = 0
        Me.SuperTabControlPanel17.TabItem = Me.TabItem37
        '
        'TabItem37
        '
        Me.TabItem37.AttachedControl = Me.SuperTabControlPanel17
        Me.TabItem37.GlobalItem = False
        Me.TabItem37.Name = "sti37"
        Me.TabItem37.Text = "희귀질환3"
        Me.TabItem37.Visible = False
        '
        'SuperTabControlPanel22
        '
        Me.SuperTabControlPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel22.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel22.Name = "SuperTabControlPanel22"
        Me.SuperTabControlPanel22.Size = New System.Drawing.Size(862, 1)
        Me.SuperTabControlPanel22.TabIndex = 0
        Me.SuperTabControlPanel22.TabItem = Me.TabItem312
        '
        'TabItem312
        '
        Me.TabItem312.AttachedControl = Me.SuperTabControlPanel22
        Me.TabItem312.GlobalItem = False
        Me.TabItem312.Name = "sti312"
        Me.TabItem312.Text = "희귀질환8"
        Me.TabItem312.Visible = False
        '
        'SuperTabControlPanel24
        '
        Me.SuperTabControlPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel24.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel24.Name = "SuperTabControlPanel24"
        Me.SuperTabControlPanel24.Size = New System.Drawing.Size(862, 1)
        Me.SuperTabControlPanel24.TabIndex = 0
        Me.SuperTabControlPanel24.TabItem = Me.TabItem313
        '
        'TabItem313
        '
        Me.TabItem313.AttachedControl = Me.SuperTabControlPanel24
        Me.TabItem313.GlobalItem = False
        Me.TabItem313.Name = "sti313"
        Me.TabItem313.Text = "희귀질환9"
        Me.TabItem313.Visible = False
        '
        'SuperTabControlPanel15
        '
        Me.SuperTabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel15.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel15.Name = "SuperTabControlPanel15"
        Me.SuperTabControlPanel15.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel15.TabIndex = 0
        Me.SuperTabControlPanel15.TabItem = Me.TabItem35
        '
        'TabItem35
        '
        Me.TabItem35.AttachedControl = Me.SuperTabControlPanel15
        Me.TabItem35.GlobalItem = False
        Me.TabItem35.Name = "sti35"
        Me.TabItem35.Text = "희귀질환1"
        Me.TabItem35.Visible = False
        '
        'SuperTabControlPanel13
        '
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel13.Name = "SuperTabControlPanel13"
        Me.SuperTabControlPanel13.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel13.TabIndex = 0
        Me.SuperTabControlPanel13.TabItem = Me.TabItem34
        '
        'TabItem34
        '
        Me.TabItem34.AttachedControl = Me.SuperTabControlPanel13
        Me.TabItem34.GlobalItem = False
        Me.TabItem34.Name = "sti34"
        Me.TabItem34.Text = "파킨슨"
        Me.TabItem34.Visible = False
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel12.TabIndex = 0
        Me.SuperTabControlPanel12.TabItem = Me.TabItem33
        '
        'TabItem33
        '
        Me.TabItem33.AttachedControl = Me.SuperTabControlPanel12
        Me.TabItem33.GlobalItem = False
        Me.TabItem33.Name = "sti33"
        Me.TabItem33.Text = "편마비"
        Me.TabItem33.Visible = False
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel10.TabIndex = 0
        Me.SuperTabControlPanel10.TabItem = Me.TabItem32
        '
        'TabItem32
        '
        Me.TabItem32.AttachedControl = Me.SuperTabControlPanel10
        Me.TabItem32.GlobalItem = False
        Me.TabItem32.Name = "sti32"
        Me.TabItem32.Text = "척수손상"
        Me.TabItem32.Visible = False
        '
        'SuperTabControlPanel21
        '
        Me.SuperTabControlPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel21.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel21.Name = "SuperTabControlPanel21"
        Me.SuperTabControlPanel21.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel21.TabIndex = 0
        Me.SuperTabControlPanel21.TabItem = Me.TabItem311
        '
        'TabItem311
        '
        Me.TabItem311.AttachedControl = Me.SuperTabControlPanel21
        Me.TabItem311.GlobalItem = False
        Me.TabItem311.Name = "sti311"
        Me.TabItem311.Text = "희귀질환7"
        Me.TabItem311.Visible = False
        '
        'SuperTabControlPanel20
        '
        Me.SuperTabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel20.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel20.Name = "SuperTabControlPanel20"
        Me.SuperTabControlPanel20.Size = New System.Drawing.Size(828, 147)
        Me.SuperTabControlPanel20.TabIndex = 0
        Me.SuperTabControlPanel20.TabItem = Me.TabItem310
        '
        'TabItem310
        '
        Me.TabItem310.AttachedControl = Me.SuperTabControlPanel20
        Me.TabItem310.GlobalItem = False
        Me.TabItem310.Name = "sti310"
        Me.TabItem310.Text = "희귀질환6"
        Me.TabItem310.Visible = False
        '
        'SuperTabControlPanel19
        '
        Me.SuperTabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel19.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel19.Name = "SuperTabControlPanel19"
        Me.SuperTabControlPanel19.Size = New System.Drawing.Size(828, 147)
        Me.SuperTabControlPanel19.TabIndex = 0
        Me.SuperTabControlPanel19.TabItem = Me.TabItem39
        '
        'TabItem39
        '
        Me.TabItem39.AttachedControl = Me.SuperTabControlPanel19
        Me.TabItem39.GlobalItem = False
        Me.TabItem39.Name = "sti39"
        Me.TabItem39.Text = "희귀질환5"
        Me.TabItem39.Visible = False
        '
        'SuperTabControlPanel18
        '
        Me.SuperTabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel18.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel18.Name = "SuperTabControlPanel18"
        Me.SuperTabControlPanel18.Size = New System.Drawing.Size(828, 147)
        Me.SuperTabControlPanel18.TabIndex = 0
        Me.SuperTabControlPanel18.TabItem = Me.TabItem38
        '
        'TabItem38
        '
        Me.TabItem38.AttachedControl = Me.SuperTabControlPanel18
        Me.TabItem38.GlobalItem = False
        Me.TabItem38.Name = "sti38"
        Me.TabItem38.Text = "희귀질환4"
        Me.TabItem38.Visible = False
        '
        'SuperTabControlPanel16
        '
        Me.SuperTabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel16.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel16.Name = "SuperTabControlPanel16"
        Me.SuperTabControlPanel16.Size = New System.Drawing.Size(828, 147)
        Me.SuperTabControlPanel16.TabIndex = 0
        Me.SuperTabControlPanel16.TabItem = Me.TabItem36
        '
        'TabItem36
        '
        Me.TabItem36.AttachedControl = Me.SuperTabControlPanel16
        Me.TabItem36.GlobalItem = False
        Me.TabItem36.Name = "sti36"
        Me.TabItem36.Text = "희귀질환2"
        Me.TabItem36.Visible = False
        '
        'SuperTabControlPanel30
        '
        Me.SuperTabControlPanel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel30.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel30.Name = "SuperTabControlPanel30"
        Me.SuperTabControlPanel30.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel30.TabIndex = 0
        Me.SuperTabControlPanel30.TabItem = Me.TabItem318
        '
        'TabItem318
        '
        Me.TabItem318.AttachedControl = Me.SuperTabControlPanel30
        Me.TabItem318.GlobalItem = False
        Me.TabItem318.Name = "sti318"
        Me.TabItem318.Text = "정맥/경관 환자"
        Me.TabItem318.Visible = False
        '
        'SuperTabControlPanel28
        '
        Me.SuperTabControlPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel28.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel28.Name = "SuperTabControlPanel28"
        Me.SuperTabControlPanel28.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel28.TabIndex = 0
        Me.SuperTabControlPanel28.TabItem = Me.TabItem317
        '
        'TabItem317
        '
        Me.TabItem317.AttachedControl = Me.SuperTabControlPanel28
        Me.TabItem317.GlobalItem = False
        Me.TabItem317.Name = "sti317"
        Me.TabItem317.Text = "당뇨환자 드레싱"
        Me.TabItem317.Visible = False
        '
        'SuperTabControlPanel27
        '
        Me.SuperTabControlPanel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel27.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel27.Name = "SuperTabControlPanel27"
        Me.SuperTabControlPanel27.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel27.TabIndex = 0
        Me.SuperTabControlPanel27.TabItem = Me.TabItem316
        '
        'TabItem316
        '
        Me.TabItem316.AttachedControl = Me.SuperTabControlPanel27
        Me.TabItem316.GlobalItem = False
        Me.TabItem316.Name = "sti316"
        Me.TabItem316.Text = "피부궤양"
        Me.TabItem316.Visible = False
        '
        'SuperTabControlPanel26
        '
        Me.SuperTabControlPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel26.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel26.Name = "SuperTabControlPanel26"
        Me.SuperTabControlPanel26.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel26.TabIndex = 0
        Me.SuperTabControlPanel26.TabItem = Me.TabItem315
        '
        'TabItem315
        '
        Me.TabItem315.AttachedControl = Me.SuperTabControlPanel26
        Me.TabItem315.GlobalItem = False
        Me.TabItem315.Name = "sti315"
        Me.TabItem315.Text = "다발경화증"
        Me.TabItem315.Visible = False
        '
        'SuperTabControlPanel25
        '
        Me.SuperTabControlPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel25.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel25.Name = "SuperTabControlPanel25"
        Me.SuperTabControlPanel25.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel25.TabIndex = 0
        Me.SuperTabControlPanel25.TabItem = Me.TabItem314
        '
        'TabItem314
        '
        Me.TabItem314.AttachedControl = Me.SuperTabControlPanel25
        Me.TabItem314.GlobalItem = False
        Me.TabItem314.Name = "sti314"
        Me.TabItem314.Text = "사지마비"
        Me.TabItem314.Visible = False
        '
        'GoTabItem
        '
        Me.GoTabItem.AttachedControl = Me.SuperTabControlPanel7
        Me.GoTabItem.GlobalItem = False
        Me.GoTabItem.Name = "stiGo"
        Me.GoTabItem.Text = "의료고도"
        Me.GoTabItem.Visible = False
        '
        'SuperTabControlPanel8
        '
        Me.SuperTabControlPanel8.Controls.Add(Me.stabJung)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(889, 70)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.stiJung
        '
        'stabJung
        '
        Me.stabJung.BackColor = System.Drawing.Color.White
        Me.stabJung.ControlBox.CloseBox.Name = ""
        Me.stabJung.ControlBox.MenuBox.Name = ""
        Me.stabJung.ControlBox.Name = ""
        Me.stabJung.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabJung.ControlBox.MenuBox, Me.stabJung.ControlBox.CloseBox})
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel38)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel53)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel39)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel47)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel31)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel34)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel36)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel37)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel40)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel41)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel42)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel43)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel44)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel45)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel46)
        Me.stabJung.Controls.Add(Me.SuperTabControlPanel52)
        Me.stabJung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stabJung.ForeColor = System.Drawing.Color.Black
        Me.stabJung.Location = New System.Drawing.Point(0, 0)
        Me.stabJung.Name = "stabJung"
        Me.stabJung.ReorderTabsEnabled = True
        Me.stabJung.SelectedTabFont = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Bold)
        Me.stabJung.SelectedTabIndex = 0
        Me.stabJung.Size = New System.Drawing.Size(889, 70)
        Me.stabJung.TabFont = New System.Drawing.Font("돋움", 8.25!)
        Me.stabJung.TabIndex = 1
        Me.stabJung.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.stabJung.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem41, Me.TabItem42, Me.TabItem43, Me.TabItem44, Me.TabItem45, Me.TabItem46, Me.TabItem47, Me.TabItem48, Me.TabItem49, Me.TabItem410, Me.TabItem411, Me.TabItem412, Me.TabItem413, Me.TabItem414, Me.TabItem415, Me.TabItem416})
        Me.stabJung.Text = "편마비"
        '
        'SuperTabControlPanel38
        '
        Me.SuperTabControlPanel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel38.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel38.Name = "SuperTabControlPanel38"
        Me.SuperTabControlPanel38.Size = New System.Drawing.Size(889, 45)
        Me.SuperTabControlPanel38.TabIndex = 0
        Me.SuperTabControlPanel38.TabItem = Me.TabItem41
        '
        'TabItem41
        '
        Me.TabItem41.AttachedControl = Me.SuperTabControlPanel38
        Me.TabItem41.GlobalItem = False
        Me.TabItem41.Name = "sti41"
        Me.TabItem41.Text = "당뇨환자"
        Me.TabItem41.Visible = False
        '
        'SuperTabControlPanel53
        '
        Me.SuperTabControlPanel53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel53.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel53.Name = "SuperTabControlPanel53"
        Me.SuperTabControlPanel53.Size = New System.Drawing.Size(861, 1)
        Me.SuperTabControlPanel53.TabIndex = 0
        Me.SuperTabControlPanel53.TabItem = Me.TabItem43
        '
        'TabItem43
        '
        Me.TabItem43.AttachedControl = Me.SuperTabControlPanel53
        Me.TabItem43.GlobalItem = False
        Me.TabItem43.Name = "sti43"
        Me.TabItem43.Text = "척수손상"
        Me.TabItem43.Visible = False
        '
        'SuperTabControlPanel39
        '
        Me.SuperTabControlPanel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel39.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel39.Name = "SuperTabControlPanel39"
        Me.SuperTabControlPanel39.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel39.TabIndex = 1
        Me.SuperTabControlPanel39.TabItem = Me.TabItem42
        '
        'TabItem42
        '
        Me.TabItem42.AttachedControl = Me.SuperTabControlPanel39
        Me.TabItem42.GlobalItem = False
        Me.TabItem42.Name = "sti42"
        Me.TabItem42.Text = "뇌성마비"
        Me.TabItem42.Visible = False
        '
        'SuperTabControlPanel47
        '
        Me.SuperTabControlPanel47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel47.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel47.Name = "SuperTabControlPanel47"
        Me.SuperTabControlPanel47.Size = New System.Drawing.Size(828, 1)
        Me.SuperTabControlPanel47.TabIndex = 0
        Me.SuperTabControlPanel47.TabItem = Me.TabItem45
        '
        'TabItem45
        '
        Me.TabItem45.AttachedControl = Me.SuperTabControlPanel47
        Me.TabItem45.GlobalItem = False
        Me.TabItem45.Name = "sti45"
        Me.TabItem45.Text = "파킨슨"
        Me.TabItem45.Visible = False
        '
        'SuperTabControlPanel31
        '
        Me.SuperTabControlPanel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel31.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel31.Name = "SuperTabControlPanel31"
        Me.SuperTabControlPanel31.Size = New System.Drawing.Size(828, 1)
        Me.SuperTabControlPanel31.TabIndex = 0
        Me.SuperTabControlPanel31.TabItem = Me.TabItem416
        '
        'TabItem416
        '
        Me.TabItem416.AttachedControl = Me.SuperTabControlPanel31
        Me.TabItem416.GlobalItem = False
        Me.TabItem416.Name = "sti416"
        Me.TabItem416.Text = "수술창상"
        Me.TabItem416.Visible = False
        '
        'SuperTabControlPanel34
        '
        Me.SuperTabControlPanel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel34.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel34.Name = "SuperTabControlPanel34"
        Me.SuperTabControlPanel34.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel34.TabIndex = 0
        Me.SuperTabControlPanel34.TabItem = Me.TabItem415
        '
        'TabItem415
        '
        Me.TabItem415.AttachedControl = Me.SuperTabControlPanel34
        Me.TabItem415.GlobalItem = False
        Me.TabItem415.Name = "sti415"
        Me.TabItem415.Text = "피부궤양"
        Me.TabItem415.Visible = False
        '
        'SuperTabControlPanel36
        '
        Me.SuperTabControlPanel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel36.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel36.Name = "SuperTabControlPanel36"
        Me.SuperTabControlPanel36.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel36.TabIndex = 0
        Me.SuperTabControlPanel36.TabItem = Me.TabItem414
        '
        'TabItem414
        '
        Me.TabItem414.AttachedControl = Me.SuperTabControlPanel36
        Me.TabItem414.GlobalItem = False
        Me.TabItem414.Name = "sti414"
        Me.TabItem414.Text = "희귀질환9"
        Me.TabItem414.Visible = False
        '
        'SuperTabControlPanel37
        '
        Me.SuperTabControlPanel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel37.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel37.Name = "SuperTabControlPanel37"
        Me.SuperTabControlPanel37.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel37.TabIndex = 0
        Me.SuperTabControlPanel37.TabItem = Me.TabItem413
        '
        'TabItem413
        '
        Me.TabItem413.AttachedControl = Me.SuperTabControlPanel37
        Me.TabItem413.GlobalItem = False
        Me.TabItem413.Name = "sti413"
        Me.TabItem413.Text = "희귀질환8"
        Me.TabItem413.Visible = False
        '
        'SuperTabControlPanel40
        '
        Me.SuperTabControlPanel40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel40.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel40.Name = "SuperTabControlPanel40"
        Me.SuperTabControlPanel40.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel40.TabIndex = 0
        Me.SuperTabControlPanel40.TabItem = Me.TabItem412
        '
        'TabItem412
        '
        Me.TabItem412.AttachedControl = Me.SuperTabControlPanel40
        Me.TabItem412.GlobalItem = False
        Me.TabItem412.Name = "sti412"
        Me.TabItem412.Text = "희귀질환7"
        Me.TabItem412.Visible = False
        '
        'SuperTabControlPanel41
        '
        Me.SuperTabControlPanel41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel41.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel41.Name = "SuperTabControlPanel41"
        Me.SuperTabControlPanel41.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel41.TabIndex = 0
        Me.SuperTabControlPanel41.TabItem = Me.TabItem411
        '
        'TabItem411
        '
        Me.TabItem411.AttachedControl = Me.SuperTabControlPanel41
        Me.TabItem411.GlobalItem = False
        Me.TabItem411.Name = "sti411"
        Me.TabItem411.Text = "희귀질환6"
        Me.TabItem411.Visible = False
        '
        'SuperTabControlPanel42
        '
        Me.SuperTabControlPanel42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel42.Location = New System.Drawing.Point(0, 52)
        Me.SuperTabControlPanel42.Name = "SuperTabControlPanel42"
        Me.SuperTabControlPanel42.Size = New System.Drawing.Size(828, 122)
        Me.SuperTabControlPanel42.TabIndex = 0
        Me.SuperTabControlPanel42.TabItem = Me.TabItem410
    End Sub

End Class
