' Jobs 8, 9 and 4: the start from the OCS with arguments, mode D, and the detail form that corrects a form.
Public Class OcsStartTests

    ' What Sub Main takes from the OCS's arguments (mode key chart symd user x path hwnd admitdate).
    Private Shared Sub StartFromOcs(mode As String, key As String, chart As String, symd As String, admitDate As String)
        ' Sets the module-level fields that Sub Main would otherwise fill from the OCS arguments.
        ' They are shared by every test in the process, so each test that sets them must clear
        ' them again through Ended. The user is fixed to "tester" so that the update stamp can be
        ' checked after a save.
        modLPInspect.OcsMode = mode
        modLPInspect._ocsKey = key
        modLPInspect._ocsChart = chart
        modLPInspect._ocsSymd = symd
        modLPInspect._UserID = "tester"
        modLPInspect.OcsAdmitDate = admitDate
    End Sub

    Private Shared Sub Ended()
        ' Passing Nothing for every field leaves later tests outside OCS mode. Changed is also
        ' called because the test wrote to the sent data, so the next SentForm sends the months
        ' again.
        StartFromOcs(Nothing, Nothing, Nothing, Nothing, Nothing)
        Changed()
    End Sub

    <Fact>
    Public Sub AFlaggedPatientOpensOnTheListAndTheDetailFormSavesTheCorrection()
        ' Makes sure the seed months have been sent. Only the returned form is disposed, because
        ' the OCS fields must be set before the form under test is built.
        SentForm().Dispose()
        ' Key "12" is the ltcdrglist row with ldl_auto 12, checked after the save. Symd 20251110
        ' matches the LPILIST row that is corrected.
        StartFromOcs("I", "12", "10000004", "20251110", "20250920")
        Try
            ' DataCheck is private and is reached by name. It must report True for this form,
            ' otherwise the list below would hold no flagged rows.
            Assert.True(CBool(CallShared(GetType(modLPInspect), "DataCheck")))
            Using form As New frmLPMain3
                form.Show()
                ' In OCS mode, showing the form lands on the result page rather than the send
                ' page.
                Assert.Same(form.PageSliderPage3, form.psMain.SelectedPage)
                ' A form from 2019 on takes the 2019 criteria, fixed from 2019 on.
                Assert.Equal(1, form.cmbJogun.SelectedIndex)
                Assert.False(form.cmbJogun.Enabled)
                Dim sheet As FarPoint.Win.Spread.SheetView = form.sprList2.ActiveSheet
                ' A non-empty column 1 marks a patient row, since title and header rows leave it
                ' blank. Column 3 holds the chart. Both rows belong to the one patient.
                Dim charts As IEnumerable(Of String) = Enumerable.Range(0, sheet.RowCount).Where(Function(r) sheet.Cells(r, 1).Text <> "").Select(Function(r) sheet.Cells(r, 3).Text)
                Assert.Equal({"10000004", "10000004"}, charts)
                ' Single throws unless exactly one row is under rule E.
                Dim row As Integer = Enumerable.Range(0, sheet.RowCount).Single(Function(r) sheet.Cells(r, 1).Text = "E")

                ' The double click below shows frmDetail modally. Modal's timer runs this action
                ' while the form is open: it checks the stored answers, unticks E3a and saves.
                Using detail As New Modal("frmDetail", Sub(shown)
                                                            Dim d As frmDetail = CType(shown, frmDetail)
                                                            Assert.True(d.optE20.Checked)
                                                            Assert.True(d.chkE3a.Checked)
                                                            d.chkE3a.Checked = False
                                                            CallPrivate(d, "btnS_Click", d.btnS, EventArgs.Empty)
                                                        End Sub)
                    ' Opens the E row as a user would. The call returns only after the detail form
                    ' has closed.
                    CallPrivate(form, "sprList2_CellDoubleClick", form.sprList2, New FarPoint.Win.Spread.CellClickEventArgs(row, 3))
                    ' Assertions inside the action are caught by Modal, so Check must run here or
                    ' a failing action would go unnoticed.
                    detail.Check()
                End Using
                ' One save writes the same correction to both the local LPILIST row and the OCS
                ' row, stamped with the user ID.
                Assert.Equal(0, CInt(Query("SELECT ll_e3_a FROM LPILIST WHERE ll_chart = '10000004' AND ll_symd = '20251110'").Rows(0)(0)))
                Dim ocs As DataRow = Query("SELECT * FROM ltcdrglist WHERE ldl_auto = 12").Rows(0)
                Assert.Equal(0, CInt(ocs("ldl_e3_a")))
                Assert.Equal("tester", ocs("ldl_updateuser"))
                ' The rule no longer fires, and the list shown again has only the other one.
                Assert.Equal(0, Query("SELECT * FROM LPIRESULT WHERE lr_chart = '10000004' AND lr_index = 'E'").Rows.Count)
                ' The sheet object is the same one read before the save, so this shows that the
                ' list was refreshed in place.
                Assert.False(Enumerable.Range(0, sheet.RowCount).Any(Function(r) sheet.Cells(r, 1).Text = "E"))
                Assert.True(Enumerable.Range(0, sheet.RowCount).Any(Function(r) sheet.Cells(r, 1).Text = "F"))
                ' A form closed while its analysis is running (R) is marked done again.
                Query("UPDATE LPILIST SET ll_status2 = 'R' WHERE ll_chart = '10000004' AND ll_symd = '20251110'")
                form.Close()
                Assert.Equal("OK", Query("SELECT ll_status2 FROM LPILIST WHERE ll_chart = '10000004' AND ll_symd = '20251110'").Rows(0)(0))
            End Using
        Finally
            ' Runs in Finally so that a failed assertion still clears the OCS fields.
            Ended()
        End Try
    End Sub

    <Fact>
    Public Sub TheAdlGridKeepsOneTickARowAndTotalsTheScoreAndCancelSavesNothing()
        ' Only the sent data is needed here. The detail form is shown directly rather than
        ' modally, so no Modal is used.
        SentForm().Dispose()
        Using d As New frmDetail
            d.LprIndex1 = "D"
            d.LprIndex2 = "01"
            d.proChart = "10000006"
            d.proSymd = "20251110"
            d.Show()
            Dim sheet As FarPoint.Win.Spread.SheetView = d.sprADL.ActiveSheet
            ' Everything was full help (4, column 5) in the form.
            Assert.True(CBool(sheet.Cells(4, 5).Value))
            sheet.Cells(4, 2).Value = True
            ' Calls the grid's handler by hand. Ticking column 2 must clear the other five ticks
            ' in row 4, leaving only column 2 set.
            CallPrivate(d, "sprADL_ButtonClicked", d.sprADL, New FarPoint.Win.Spread.EditorNotifyEventArgs(4, 2))
            Assert.Equal({False, True, False, False, False, False}, Enumerable.Range(1, 6).Select(Function(c) CStr(sheet.Cells(4, c).Value) = "True"))
            ' D5 now 1, D6, D8 and D10 still 4.
            Assert.Equal("13", d.txtADL.Text)
            ' Cancel must discard the change, so ll_d5 in the database keeps its sent value of 4.
            CallPrivate(d, "btnC_Click", d.btnC, EventArgs.Empty)
        End Using
        Assert.Equal(4, CInt(Query("SELECT ll_d5 FROM LPILIST WHERE ll_chart = '10000006' AND ll_symd = '20251110'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub APatientWithNothingFlaggedIsToldSoAndAFormBeingAnalysedIsRefused()
        SentForm().Dispose()
        ' Runs the program as its own process. Every half second it polls the X window tree for a
        ' window with this quoted title, for up to 90 seconds. The process is killed afterwards.
        Dim told As Boolean = RunProgram("I 4 10000004 20251010 tester x path 0 20250920", Function(p) WindowTitles().Contains("""예시 시스템 (주)"""), 90)
        Assert.True(told)
        Query("UPDATE LPILIST SET ll_status2 = 'R' WHERE ll_chart = '10000005' AND ll_symd = '20251110'")
        ' Marks the data as changed so that the next test sends the months again.
        Changed()
        Dim refused As Boolean = RunProgram("I 13 10000005 20251110 tester x path 0 20250414", Function(p) WindowTitles().Contains("""누리메디 (주)"""), 90)
        Assert.True(refused)
        Assert.DoesNotContain("""장기요양 점검표 분석 프로그램""", WindowTitles())
    End Sub

    <Fact>
    Public Sub ModeDDeletesThatPatientsAnalysisAndEnds()
        SentForm().Dispose()
        ' Mode D needs no window: the check is only that the process exits by itself within 90
        ' seconds.
        Dim ended As Boolean = RunProgram("D 12 10000004 20251110 tester x path 0 20250920", Function(p) p.HasExited, 90)
        ' Called before the assertions so that the data is sent again even if they fail.
        Changed()
        Assert.True(ended)
        ' AssessmentRows adds the four counts together, so 0 means every row of this assessment is
        ' gone.
        Assert.Equal(0L, AssessmentRows("10000004", "20251110"))
        ' The month of the others stays.
        Assert.Equal(1, Query("SELECT * FROM LPILIST WHERE ll_chart = '10000005' AND ll_symd = '20251110'").Rows.Count)
        Assert.NotEqual(0, Query("SELECT * FROM LPIRESULT WHERE lr_chart = '10000005' AND lr_symd = '20251110'").Rows.Count)
    End Sub
End Class
