' Declares controls and instance fields for a partial Metro application form, and imports the
' MySQL client and FarPoint Spread types so the rest of the class can use them.
Imports cspClickCryptCSharp
Imports MySql.Data.MySqlClient
Imports cspModComSpread.modComSpread
Imports jalveNex.modLPInspect
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents optH21a1 As System.Windows.Forms.RadioButton
    Friend WithEvents optH21a0 As System.Windows.Forms.RadioButton
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents txtADL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields are public, so code outside the form can set or read them directly.
    ''' </summary>
    Public LprIndex1 As String
    Public LprIndex2 As String
    Public _Chart As String
    Public _Suname As String
    Public _Symd As String
    Private patientR As modLPInspect.ListRecord

End Class
