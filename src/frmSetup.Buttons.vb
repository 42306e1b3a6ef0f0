Partial Public Class frmSetup
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Reads column 1 of sprSetup_Sheet1 into Setup row by row, skipping rows 1, 5 and 13. Each
    ''' value is then written from Setup, not from the cells, to SetupFile, and the form is closed.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        With sprSetup_Sheet1
            Setup.OcsInterface = .Cells(0, 1).Text
            Setup.dbType = .Cells(2, 1).Text
            Setup.dbIP = .Cells(3, 1).Value
            Setup.dbPort = .Cells(4, 1).Value
            Setup.OcsEnabledFlag = .Cells(6, 1).Text
            Setup.OCSdbType = .Cells(7, 1).Text
            Setup.OCSdbIP = .Cells(8, 1).Value
            Setup.OCSdbPort = .Cells(9, 1).Value
            Setup.OcsDatabaseName = .Cells(10, 1).Value
            Setup.OCSID = .Cells(11, 1).Value
            Setup.OcsPassword = .Cells(12, 1).Value

            Setup.ServerIp = .Cells(14, 1).Value
            Setup.ServerUserId = .Cells(15, 1).Value
            Setup.ServerPassword = .Cells(16, 1).Value
        End With

        ' The sections group the keys: 001 holds the interface, 002 the main database, 003 the OCS
        ' connection and 004 the server login. DATABASE, DBIP and DBPORT appear in both 002 and
        ' 003, so the section decides which connection they belong to.
        IniFile_Write(SetupFile, "001", "INTERFACE", Setup.OcsInterface)

        IniFile_Write(SetupFile, "002", "DATABASE", Setup.dbType)
        IniFile_Write(SetupFile, "002", "DBIP", Setup.dbIP)
        IniFile_Write(SetupFile, "002", "DBPORT", Setup.dbPort)

        IniFile_Write(SetupFile, "003", "OCS", Setup.OcsEnabledFlag)
        IniFile_Write(SetupFile, "003", "DATABASE", Setup.OCSdbType)
        IniFile_Write(SetupFile, "003", "DBIP", Setup.OCSdbIP)
        IniFile_Write(SetupFile, "003", "DBPORT", Setup.OCSdbPort)
        IniFile_Write(SetupFile, "003", "DBNAME", Setup.OcsDatabaseName)
        IniFile_Write(SetupFile, "003", "ID", Setup.OCSID)
        IniFile_Write(SetupFile, "003", "PW", Setup.OcsPassword)


        IniFile_Write(SetupFile, "004", "SERVERIP", Setup.ServerIp)
        IniFile_Write(SetupFile, "004", "SERVERID", Setup.ServerUserId)
        IniFile_Write(SetupFile, "004", "SERVERPW", Setup.ServerPassword)
        Me.Dispose()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Closes without writing anything, so sheet edits made since the last save are dropped.
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Writes nothing and leaves the form open; it only calls SetupSetting(0).
        Call SetupSetting(0)
    End Sub

    Private Sub sprSetup_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSetup.CellClick

    End Sub


End Class
