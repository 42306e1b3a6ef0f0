' Stand-in for the COM class prjCommon.clsCommon, which ComputerIPSeek makes with CreateObject: GetHostAddress
' resolves a host name to its IPv4 address through DNS. Compiled into jalveNex, where CreateObject finds it by
' its ProgId.
Namespace Global.prjCommon

    <System.Runtime.InteropServices.ProgId("prjCommon.clsCommon")>
    Public Class clsCommon

        Public Function GetHostAddress(ByVal hostName As String) As String
            For Each address As System.Net.IPAddress In System.Net.Dns.GetHostAddresses(hostName)
                If address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then Return address.ToString()
            Next
            Return ""
        End Function
    End Class
End Namespace
