' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' The program imports these namespaces but uses nothing from them; each holds one placeholder.

Namespace GrapeCity.Spreadsheet
    Friend NotInheritable Class NamespacePlaceholder
    End Class
End Namespace

Namespace GrapeCity.Spreadsheet.Data
    Friend NotInheritable Class NamespacePlaceholder
    End Class
End Namespace
