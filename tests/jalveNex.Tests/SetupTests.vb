' Job 7: the setup screen, opened by the setup tile.
Public Class SetupTests

    ' Opens the setup screen from the main window's tile and acts on it while it is shown.
    Private Shared Sub OnSetup(action As Action(Of frmSetup))
        modLPInspect.Read_Setup()
        ' Keeps what was read from the setup file and puts it back in Finally, so settings changed
        ' by the screen do not carry into other tests.
        Dim before As modLPInspect.rSetup = modLPInspect.Setup
        Try
            Using main As New frmLPMain3, setup As New Modal("frmSetup", Sub(shown) action(CType(shown, frmSetup)))
                ' The tile shows frmSetup modally. Modal runs the action while it is open, and
                ' Check then rethrows any failure from inside it.
                main.mtiSetup.PerformClick()
                setup.Check()
            End Using
        Finally
            modLPInspect.Setup = before
        End Try
    End Sub

    <Fact>
    Public Sub SetupShowsTheSettingsAndSaveWritesThemToTheSetupFile()
        OnSetup(Sub(form)
                    Assert.Equal("127.0.0.1", form.sprSetup_Sheet1.Cells(3, 1).Text)
                    Assert.Equal("cs2002", form.sprSetup_Sheet1.Cells(10, 1).Text)
                    ' Row 15 of the grid is saved as SERVERID under section 004. The port and ID
                    ' keep their values.
                    form.sprSetup_Sheet1.Cells(15, 1).Text = "tester"
                    CallPrivate(form, "btnSave_Click", form.btnSave, EventArgs.Empty)
                End Sub)
        Assert.Equal("tester", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "004", "SERVERID"))
        Assert.Equal("3108", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "002", "DBPORT"))
        Assert.Equal("csuser", modLPInspect.IniFile_Read(modLPInspect.SetupFile, "003", "ID"))
    End Sub

    <Fact>
    Public Sub CancelBlanksTheGridAndExitCloses()
        Dim blank As String = Nothing
        OnSetup(Sub(form)
                    CallPrivate(form, "btnCancel_Click", form.btnCancel, EventArgs.Empty)
                    ' The cell text is read before Exit closes the form. Cancel must have emptied
                    ' both rows 3 and 16.
                    blank = form.sprSetup_Sheet1.Cells(3, 1).Text & form.sprSetup_Sheet1.Cells(16, 1).Text
                    CallPrivate(form, "btnExit_Click", form.btnExit, EventArgs.Empty)
                End Sub)
        Assert.Equal("", blank)
    End Sub
End Class
