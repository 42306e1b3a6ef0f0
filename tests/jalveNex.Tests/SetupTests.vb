' Job 7: the setup screen.
Public Class SetupTests

    <Fact>
    Public Sub SetupShowsTheSettingsAndSaveWritesThemToTheSetupFile()
        modLPInspect.Read_Setup()
        Dim before As modLPInspect.rSetup = modLPInspect.Setup
        Try
            Using form As New frmSetup
                Assert.Equal("127.0.0.1", form.sprSetup_Sheet1.Cells(3, 1).Text)
                Assert.Equal("cs2002", form.sprSetup_Sheet1.Cells(10, 1).Text)
                form.sprSetup_Sheet1.Cells(15, 1).Text = "tester"
                CallPrivate(form, "btnSave_Click", form.btnSave, EventArgs.Empty)
            End Using
        Finally
            modLPInspect.Setup = before
        End Try
        Assert.Equal("tester", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "004", "SERVERID"))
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
