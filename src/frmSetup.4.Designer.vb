Partial Class frmSetup
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

End Class
