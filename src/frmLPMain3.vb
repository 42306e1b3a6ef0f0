' Holds one part of a metro-style main form: the designer-backed declarations of its tab panels,
' tab items, spreadsheet views, labels, combo boxes, buttons and checked lists, plus three private
' integer fields and a Win32 declaration for reparenting a window. Every control field is Friend
' and WithEvents, so other code in the assembly can reach it, and any Handles clause on it follows
' whatever instance is assigned to the field. The form inherits MetroAppForm from DotNetBar, so
' its tabs, tiles and page slider come from that library, while the grids come from FarPoint
' Spread.
Imports System.Data.SqlClient
Imports FarPoint.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'Windows Form 디자이너에 필요한 것입니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each SuperTabControlPanel holds the content for one SuperTabItem, but the numeric suffixes
    ''' here do not line up (panel 47 sits beside item 45). When renaming or removing a tab, match
    ''' panel to item by the designer's attachment settings rather than by the numbers in the names.
    ''' </summary>
    Friend WithEvents SuperTabControlPanel47 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem45 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel31 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem416 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel34 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem415 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel36 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem414 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel37 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem413 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel40 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem412 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel41 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem411 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel42 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem410 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel43 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem49 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel44 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem48 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel45 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem47 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel46 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem46 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel52 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItem44 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stiJung As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The FpSpread control displays sheets, while each SheetView holds the rows, columns and cell
    ''' data of one sheet. Cell reads and writes therefore go through sprList_Sheet1 rather than
    ''' through sprList itself.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents mtiList As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents PageSliderPage2 As DevComponents.DotNetBar.Controls.PageSliderPage
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ExpandablePanel5 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CheckedListBox5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ExpandablePanel4 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CheckedListBox4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ExpandablePanel3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ExpandablePanel6 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CheckedListBox6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents sprGoodSub_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chk2019 As System.Windows.Forms.CheckBox
    Friend WithEvents sprGood_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbJogun As ComboBox
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Declared with Dim at class level, these three fields are Private to the form and start at 0
    ''' until some code assigns them, so a check against 0 cannot tell an unset value from a stored
    ''' zero.
    ''' </summary>
    Dim LGroup As Integer
    Dim ResultBtn As Integer
    Dim Jogun As Integer

    ''' <summary>
    ''' Binds to the Win32 SetParent function in user32, which makes the window whose handle is
    ''' child a child of the window whose handle is parent. It returns the previous parent's handle,
    ''' or zero when the call fails.
    ''' </summary>
    Declare Function SetParent Lib "user32" (ByVal child As Integer, ByVal parent As Integer) As Integer
End Class
