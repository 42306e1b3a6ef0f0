' Job 7: the setup screen.
Public Class SetupTests

    <Fact>
    Public Sub SetupShowsTheSettingsAndSaveWritesThemToTheSetupFile()
        modLPInspect.Read_Setup()
        Using form As New frmSetup
            Assert.Equal("127.0.0.1", form.sprSetup_Sheet1.Cells(3, 1).Text)
            Assert.Equal("cs2002", form.sprSetup_Sheet1.Cells(10, 1).Text)
            form.sprSetup_Sheet1.Cells(14, 1).Text = "192.0.2.7"
            CallPrivate(form, "btnSave_Click", form.btnSave, EventArgs.Empty)
        End Using
        Assert.Equal("192.0.2.7", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "004", "SERVERIP"))
        Assert.Equal("3108", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "002", "DBPORT"))
        Assert.Equal("csuser", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "003", "ID"))
    End Sub

    <Fact>
    Public Sub CancelBlanksTheGrid()
        modLPInspect.Read_Setup()
        Using form As New frmSetup
            CallPrivate(form, "btnCancel_Click", form.btnCancel, EventArgs.Empty)
            Assert.Equal("", form.sprSetup_Sheet1.Cells(3, 1).Text)
            Assert.Equal("", form.sprSetup_Sheet1.Cells(16, 1).Text)
        End Using
    End Sub
End Class
