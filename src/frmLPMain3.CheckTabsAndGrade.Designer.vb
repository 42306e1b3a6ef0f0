Partial Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()

        Me.spr994_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr994_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr994_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.spr994_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr994_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.spr994_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.spr994_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        Me.spr994_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr994_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr994_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spr994_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr994_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        Dim textCellType87 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType87.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType87.WordWrap = True
        Me.spr994_Sheet1.Columns.Get(0).CellType = textCellType87
        Me.spr994_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.spr994_Sheet1.Columns.Get(0).Locked = True
        Me.spr994_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr994_Sheet1.Columns.Get(0).Width = 78.0!
        Dim textCellType88 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType88.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType88.WordWrap = True
        Me.spr994_Sheet1.Columns.Get(1).CellType = textCellType88
        Me.spr994_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.spr994_Sheet1.Columns.Get(1).Locked = True
        Me.spr994_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr994_Sheet1.Columns.Get(1).Width = 86.0!
        Dim textCellType89 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType89.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType89.WordWrap = True
        Me.spr994_Sheet1.Columns.Get(2).CellType = textCellType89
        Me.spr994_Sheet1.Columns.Get(2).Label = "요양개시일"
        Me.spr994_Sheet1.Columns.Get(2).Locked = True
        Me.spr994_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr994_Sheet1.Columns.Get(2).Width = 87.0!
        Dim textCellType90 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType90.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(3).CellType = textCellType90
        Me.spr994_Sheet1.Columns.Get(3).Locked = True
        Me.spr994_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType91 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType91.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(4).CellType = textCellType91
        Me.spr994_Sheet1.Columns.Get(4).Locked = True
        Me.spr994_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType92 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType92.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(5).CellType = textCellType92
        Me.spr994_Sheet1.Columns.Get(5).Locked = True
        Me.spr994_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType93 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType93.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(6).CellType = textCellType93
        Me.spr994_Sheet1.Columns.Get(6).Locked = True
        Me.spr994_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType94 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType94.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(7).CellType = textCellType94
        Me.spr994_Sheet1.Columns.Get(7).Locked = True
        Me.spr994_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType95 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType95.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(8).CellType = textCellType95
        Me.spr994_Sheet1.Columns.Get(8).Locked = True
        Me.spr994_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType96 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType96.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(9).CellType = textCellType96
        Me.spr994_Sheet1.Columns.Get(9).Locked = True
        Me.spr994_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType97 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType97.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(10).CellType = textCellType97
        Me.spr994_Sheet1.Columns.Get(10).Locked = True
        Me.spr994_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType98 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType98.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(11).CellType = textCellType98
        Me.spr994_Sheet1.Columns.Get(11).Locked = True
        Me.spr994_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType99 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType99.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(12).CellType = textCellType99
        Me.spr994_Sheet1.Columns.Get(12).Locked = True
        Me.spr994_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType100 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType100.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(13).CellType = textCellType100
        Me.spr994_Sheet1.Columns.Get(13).Locked = True
        Me.spr994_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType101 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType101.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(14).CellType = textCellType101
        Me.spr994_Sheet1.Columns.Get(14).Locked = True
        Me.spr994_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType102 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType102.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(15).CellType = textCellType102
        Me.spr994_Sheet1.Columns.Get(15).Locked = True
        Me.spr994_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType103 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType103.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(16).CellType = textCellType103
        Me.spr994_Sheet1.Columns.Get(16).Locked = True
        Me.spr994_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType104 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType104.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr994_Sheet1.Columns.Get(17).CellType = textCellType104
        Me.spr994_Sheet1.Columns.Get(17).Locked = True
        Me.spr994_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr994_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr994_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr994_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.spr994_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr994_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr994_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr994_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.spr994_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr994_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr994_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.spr994_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr994_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr994_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spr994_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr994_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.Rows.Default.Height = 25.0!
        Me.spr994_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr994_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr994_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.spr994_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr994_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr994_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem994
        '
        Me.TabItem994.AttachedControl = Me.SuperTabControlPanel35
        Me.TabItem994.GlobalItem = False
        Me.TabItem994.Name = "sti994"
        Me.TabItem994.Text = "MMSE 검사"
        Me.TabItem994.Visible = False
        '
        'SuperTabControlPanel49
        '
        Me.SuperTabControlPanel49.Controls.Add(Me.Spread995)
        Me.SuperTabControlPanel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel49.Location = New System.Drawing.Point(0, 54)
        Me.SuperTabControlPanel49.Name = "SuperTabControlPanel49"
        Me.SuperTabControlPanel49.Size = New System.Drawing.Size(862, 437)
        Me.SuperTabControlPanel49.TabIndex = 0
        Me.SuperTabControlPanel49.TabItem = Me.TabItem995
        '
        'Spread995
        '
        Me.Spread995.AccessibleDescription = "spr995, Sheet1, Row 0, Column 17, "
        Me.Spread995.BackColor = System.Drawing.Color.White
        Me.Spread995.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spread995.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.Spread995.Location = New System.Drawing.Point(0, 0)
        Me.Spread995.Name = "spr995"
        Me.Spread995.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr995_Sheet1})
        Me.Spread995.Size = New System.Drawing.Size(862, 437)
        Me.Spread995.TabIndex = 8
        '
        'spr995_Sheet1
        '
        Me.spr995_Sheet1.Reset()
        Me.spr995_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr995_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr995_Sheet1.ColumnCount = 18
        Me.spr995_Sheet1.RowCount = 1
        Me.spr995_Sheet1.ActiveColumnIndex = 17
        Me.spr995_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.spr995_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.spr995_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.spr995_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.spr995_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.spr995_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.spr995_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        Me.spr995_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spr995_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        Dim textCellType105 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType105.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType105.WordWrap = True
        Me.spr995_Sheet1.Columns.Get(0).CellType = textCellType105
        Me.spr995_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.spr995_Sheet1.Columns.Get(0).Locked = True
        Me.spr995_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr995_Sheet1.Columns.Get(0).Width = 78.0!
        Dim textCellType106 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType106.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType106.WordWrap = True
        Me.spr995_Sheet1.Columns.Get(1).CellType = textCellType106
        Me.spr995_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.spr995_Sheet1.Columns.Get(1).Locked = True
        Me.spr995_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr995_Sheet1.Columns.Get(1).Width = 86.0!
        Dim textCellType107 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType107.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType107.WordWrap = True
        Me.spr995_Sheet1.Columns.Get(2).CellType = textCellType107
        Me.spr995_Sheet1.Columns.Get(2).Label = "요양개시일"
        Me.spr995_Sheet1.Columns.Get(2).Locked = True
        Me.spr995_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr995_Sheet1.Columns.Get(2).Width = 87.0!
        Dim textCellType108 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType108.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(3).CellType = textCellType108
        Me.spr995_Sheet1.Columns.Get(3).Locked = True
        Me.spr995_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType109 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType109.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(4).CellType = textCellType109
        Me.spr995_Sheet1.Columns.Get(4).Locked = True
        Me.spr995_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType110 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType110.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(5).CellType = textCellType110
        Me.spr995_Sheet1.Columns.Get(5).Locked = True
        Me.spr995_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType111 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType111.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(6).CellType = textCellType111
        Me.spr995_Sheet1.Columns.Get(6).Locked = True
        Me.spr995_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType112 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType112.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(7).CellType = textCellType112
        Me.spr995_Sheet1.Columns.Get(7).Locked = True
        Me.spr995_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType113 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType113.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(8).CellType = textCellType113
        Me.spr995_Sheet1.Columns.Get(8).Locked = True
        Me.spr995_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType114 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType114.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(9).CellType = textCellType114
        Me.spr995_Sheet1.Columns.Get(9).Locked = True
        Me.spr995_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType115 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType115.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(10).CellType = textCellType115
        Me.spr995_Sheet1.Columns.Get(10).Locked = True
        Me.spr995_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType116 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType116.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(11).CellType = textCellType116
        Me.spr995_Sheet1.Columns.Get(11).Locked = True
        Me.spr995_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType117 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType117.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(12).CellType = textCellType117
        Me.spr995_Sheet1.Columns.Get(12).Locked = True
        Me.spr995_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType118 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType118.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(13).CellType = textCellType118
        Me.spr995_Sheet1.Columns.Get(13).Locked = True
        Me.spr995_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType119 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType119.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(14).CellType = textCellType119
        Me.spr995_Sheet1.Columns.Get(14).Locked = True
        Me.spr995_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType120 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType120.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(15).CellType = textCellType120
        Me.spr995_Sheet1.Columns.Get(15).Locked = True
        Me.spr995_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType121 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType121.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(16).CellType = textCellType121
        Me.spr995_Sheet1.Columns.Get(16).Locked = True
        Me.spr995_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType122 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType122.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr995_Sheet1.Columns.Get(17).CellType = textCellType122
        Me.spr995_Sheet1.Columns.Get(17).Locked = True
        Me.spr995_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr995_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.spr995_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.spr995_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr995_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.spr995_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spr995_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.Rows.Default.Height = 25.0!
        Me.spr995_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr995_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr995_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.spr995_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr995_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr995_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem995
        '
        Me.TabItem995.AttachedControl = Me.SuperTabControlPanel49
        Me.TabItem995.GlobalItem = False
        Me.TabItem995.Name = "sti995"
        Me.TabItem995.Text = "Hba1c 검사"
        Me.TabItem995.Visible = False
        '
        'SuperTabControlPanel23
        '
        Me.SuperTabControlPanel23.Controls.Add(Me.Spread991)
        Me.SuperTabControlPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel23.Location = New System.Drawing.Point(0, 54)
        Me.SuperTabControlPanel23.Name = "SuperTabControlPanel23"
        Me.SuperTabControlPanel23.Size = New System.Drawing.Size(862, 0)
        Me.SuperTabControlPanel23.TabIndex = 0
        Me.SuperTabControlPanel23.TabItem = Me.TabItem991
        '
        'Spread991
        '
        Me.Spread991.AccessibleDescription = "spr991, Sheet1, Row 0, Column 17, "
        Me.Spread991.BackColor = System.Drawing.Color.White
        Me.Spread991.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spread991.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.Spread991.Location = New System.Drawing.Point(0, 0)
        Me.Spread991.Name = "spr991"
        Me.Spread991.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr991_Sheet1})
        Me.Spread991.Size = New System.Drawing.Size(862, 0)
        Me.Spread991.TabIndex = 7
        '
        'spr991_Sheet1
        '
        Me.spr991_Sheet1.Reset()
        Me.spr991_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr991_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr991_Sheet1.ColumnCount = 18
        Me.spr991_Sheet1.RowCount = 1
        Me.spr991_Sheet1.ActiveColumnIndex = 17
        Me.spr991_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.spr991_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.spr991_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.spr991_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.spr991_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.spr991_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.spr991_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양개시일"
        Me.spr991_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spr991_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        Dim textCellType123 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType123.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType123.WordWrap = True
        Me.spr991_Sheet1.Columns.Get(0).CellType = textCellType123
        Me.spr991_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.spr991_Sheet1.Columns.Get(0).Locked = True
        Me.spr991_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr991_Sheet1.Columns.Get(0).Width = 78.0!
        Dim textCellType124 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType124.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType124.WordWrap = True
        Me.spr991_Sheet1.Columns.Get(1).CellType = textCellType124
        Me.spr991_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.spr991_Sheet1.Columns.Get(1).Locked = True
        Me.spr991_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr991_Sheet1.Columns.Get(1).Width = 86.0!
        Dim textCellType125 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType125.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        textCellType125.WordWrap = True
        Me.spr991_Sheet1.Columns.Get(2).CellType = textCellType125
        Me.spr991_Sheet1.Columns.Get(2).Label = "요양개시일"
        Me.spr991_Sheet1.Columns.Get(2).Locked = True
        Me.spr991_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr991_Sheet1.Columns.Get(2).Width = 87.0!
        Dim textCellType126 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType126.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(3).CellType = textCellType126
        Me.spr991_Sheet1.Columns.Get(3).Locked = True
        Me.spr991_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType127 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType127.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(4).CellType = textCellType127
        Me.spr991_Sheet1.Columns.Get(4).Locked = True
        Me.spr991_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType128 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType128.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(5).CellType = textCellType128
        Me.spr991_Sheet1.Columns.Get(5).Locked = True
        Me.spr991_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType129 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType129.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(6).CellType = textCellType129
        Me.spr991_Sheet1.Columns.Get(6).Locked = True
        Me.spr991_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType130 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType130.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(7).CellType = textCellType130
        Me.spr991_Sheet1.Columns.Get(7).Locked = True
        Me.spr991_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType131 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType131.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(8).CellType = textCellType131
        Me.spr991_Sheet1.Columns.Get(8).Locked = True
        Me.spr991_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType132 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType132.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(9).CellType = textCellType132
        Me.spr991_Sheet1.Columns.Get(9).Locked = True
        Me.spr991_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType133 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType133.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(10).CellType = textCellType133
        Me.spr991_Sheet1.Columns.Get(10).Locked = True
        Me.spr991_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType134 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType134.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(11).CellType = textCellType134
        Me.spr991_Sheet1.Columns.Get(11).Locked = True
        Me.spr991_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType135 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType135.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(12).CellType = textCellType135
        Me.spr991_Sheet1.Columns.Get(12).Locked = True
        Me.spr991_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType136 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType136.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(13).CellType = textCellType136
        Me.spr991_Sheet1.Columns.Get(13).Locked = True
        Me.spr991_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType137 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType137.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(14).CellType = textCellType137
        Me.spr991_Sheet1.Columns.Get(14).Locked = True
        Me.spr991_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType138 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType138.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(15).CellType = textCellType138
        Me.spr991_Sheet1.Columns.Get(15).Locked = True
        Me.spr991_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType139 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType139.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(16).CellType = textCellType139
        Me.spr991_Sheet1.Columns.Get(16).Locked = True
        Me.spr991_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim textCellType140 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        textCellType140.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.spr991_Sheet1.Columns.Get(17).CellType = textCellType140
        Me.spr991_Sheet1.Columns.Get(17).Locked = True
        Me.spr991_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr991_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.spr991_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.spr991_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr991_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.spr991_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spr991_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.Rows.Default.Height = 25.0!
        Me.spr991_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr991_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr991_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.spr991_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr991_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr991_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem991
        '
        Me.TabItem991.AttachedControl = Me.SuperTabControlPanel23
        Me.TabItem991.GlobalItem = False
        Me.TabItem991.Name = "sti991"
        Me.TabItem991.Text = "와상환자 ADL"
        Me.TabItem991.Visible = False
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 54)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(862, 0)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.stigrade
        '
        'stigrade
        '
        Me.stigrade.AttachedControl = Me.SuperTabControlPanel6
        Me.stigrade.GlobalItem = False
        Me.stigrade.Name = "stigrade"
        Me.stigrade.Text = "등급 조정 가능 환자"
        Me.stigrade.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.lblinfo)


    End Sub

End Class
