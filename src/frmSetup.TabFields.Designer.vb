Partial Class frmSetup
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Private WithEvents superTabControl3 As DevComponents.DotNetBar.SuperTabControl
    Private WithEvents superTabControlPanel14 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents labelX11 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabItem14 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel11 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents labelX8 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabItem11 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabItem3 As DevComponents.DotNetBar.SuperTabItem
End Class
