' The project's My.Resources module, written by hand in the form that the designer generates.
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("jalveNex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property WinDesktop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WinDesktop"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
