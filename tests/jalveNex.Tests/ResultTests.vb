' Jobs 3, 5 and 10: the result page, its print, and the tiles that switch the pages.
Public Class ResultTests

    ' The result tile, then November 2025 picked in the month list, as the user does.
    Private Shared Function November() As frmLPMain3
        ' SentForm hands back a new form over the sent data. The result tile fills the month list.
        ' Index 10 of the twelve months is November, and setting it lights the buttons for what
        ' that month holds.
        Dim form As frmLPMain3 = SentForm()
        form.mtiResult.PerformClick()
        form.SearchYearBox.Text = "2025"
        form.SearchMonthBox.SelectedIndex = 10
        Return form
    End Function

    <Fact>
    Public Sub ButtonsLightForWhatTheMonthHoldsAndTheListShowsTheRuleAndItsPatients()
        Using form As frmLPMain3 = November()
            Assert.True(form.btnSubList.Enabled)
            Assert.True(form.btnSub2.Enabled)
            Assert.True(form.btnSub992.Enabled)
            ' MMSE and HbA1c dates only fail in October.
            Assert.False(form.btnSub994.Enabled)
            Assert.False(form.btnSub995.Enabled)

            ' The list is laid out as row 0 for the rule title from lb_myung, row 1 for the column
            ' headers, then one row per patient. A RowCount of 3 therefore means one patient.
            form.btnSub2.PerformClick()
            Dim sheet As FarPoint.Win.Spread.SheetView = form.sprList2.ActiveSheet
            Dim rule As DataRow = Query("SELECT * FROM LPBASE WHERE lb_index = '2' AND lb_index2 = '01'").Rows(0)
            Assert.Equal(rule("lb_myung"), sheet.Cells(0, 0).Text)
            Assert.Equal("차트번호", sheet.Cells(1, 3).Text)
            Assert.Equal(rule("lb_col1"), sheet.Cells(1, 6).Text)
            Assert.Equal("10000002", sheet.Cells(2, 3).Text)
            Assert.Equal("이영호", sheet.Cells(2, 4).Text)
            ' The stored "R5%" shows as 5% in red.
            Assert.Equal("5%", sheet.Cells(2, 6).Text)
            Assert.Equal(Color.Red, sheet.Cells(2, 6).ForeColor)
            Assert.Equal(3, sheet.RowCount)

            ' October: the dates fail, and Search lists the shown kind again for the month now picked.
            form.SearchMonthBox.SelectedIndex = 9
            Assert.True(form.btnSub994.Enabled)
            form.btnSub994.PerformClick()
            form.SearchMonthBox.SelectedIndex = 10
            ' Search repeats the last kind listed, here 994, for the month now picked. November
            ' has no date failures, so the sheet ends with no rows at all, not even a title.
            CallPrivate(form, "btnSearch_Click", form.btnSearch, EventArgs.Empty)
            Assert.Equal(0, sheet.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub AMonthWithNoFormRuleLeavesTheFormsListButtonOff()
        Using form As frmLPMain3 = November()
            Assert.True(form.btnSubList.Enabled)
            ' Removes only the October results whose index is a single letter from A to K. This
            ' turns off the forms-list button while leaving 994 lit.
            Query("DELETE FROM LPIRESULT WHERE lr_symd LIKE '202510%' AND lr_index REGEXP '^[A-K]$'")
            Changed()
            form.SearchMonthBox.SelectedIndex = 9
            Assert.False(form.btnSubList.Enabled)
            Assert.True(form.btnSub994.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheFormsListGroupsEveryRuleAndARowClickShowsItsCommentAndInfo()
        Using form As frmLPMain3 = November()
            ' A second patient under rule C 08: both go under one title, numbered 1 and 2.
            Query("CREATE TEMPORARY TABLE c08 SELECT * FROM LPIRESULT WHERE lr_index = 'C' AND lr_index2 = '08'; " &
                  "UPDATE c08 SET lr_chart = '10000001'; INSERT INTO LPIRESULT SELECT * FROM c08")
            Changed()
            form.btnSubList.PerformClick()
            Dim sheet As FarPoint.Win.Spread.SheetView = form.sprList2.ActiveSheet
            Dim rows As List(Of Integer) = Enumerable.Range(0, sheet.RowCount).Where(Function(r) sheet.Cells(r, 3).Text = "10000004" AndAlso sheet.Cells(r, 1).Text = "E").ToList()
            Dim row As Integer = rows.Single()
            Dim c08 As String = Query("SELECT lb_myung FROM LPBASE WHERE lb_index = 'C' AND lb_index2 = '08'").Rows(0)(0)
            Dim c08Row As Integer = Enumerable.Range(0, sheet.RowCount).Single(Function(r) sheet.Cells(r, 0).Text = c08)
            ' Under each title there is one header row, then the patients numbered from 1. The two
            ' C 08 patients are therefore two and three rows below the title.
            Assert.Equal({"1", "2"}, {sheet.Cells(c08Row + 2, 0).Text, sheet.Cells(c08Row + 3, 0).Text})
            Assert.Equal("조절할 수 있음", sheet.Cells(row, 6).Text)
            ' This row is the E 03 result, so the label shows that rule's comment and info joined
            ' by a line break.
            CallPrivate(form, "sprList2_CellClick", form.sprList2, New FarPoint.Win.Spread.CellClickEventArgs(row, 3))
            Dim rule As DataRow = Query("SELECT * FROM LPBASE WHERE lb_index = 'E' AND lb_index2 = '03'").Rows(0)
            Assert.Equal(rule("lb_comment") & vbCrLf & rule("lb_info"), form.lblinfo.Text)
            ' Every lit kind of the form's list has its title row.
            For Each kind As DataRow In Query("SELECT DISTINCT lr_index, lr_index22 FROM LPIRESULT WHERE lr_symd LIKE '202511%' AND lr_index REGEXP '^[A-K]$'").Rows
                Dim title As String = Query("SELECT lb_myung FROM LPBASE WHERE lb_index = @p0 AND lb_index2 = @p1", kind(0), kind(1)).Rows(0)(0)
                Assert.Contains(title, Enumerable.Range(0, sheet.RowCount).Select(Function(r) sheet.Cells(r, 0).Text))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PrintAsksFirstAndDrawsTheShownListWithItsHeaderIntoPages()
        ' The environment variable names the folder that receives printed pages as PNG files.
        ' Counting the files before printing lets new pages be found.
        Dim folder As String = Environment.GetEnvironmentVariable("SPREAD_PRINT_DIR")
        IO.Directory.CreateDirectory(folder)
        Using form As frmLPMain3 = November()
            form.btnSub2.PerformClick()
            Dim before As Integer = IO.Directory.GetFiles(folder, "*.png").Length
            ' Answering No to the single confirmation box must print nothing.
            Using answers As Modal = Modal.Answer(DialogResult.No)
                CallPrivate(form, "btnPrint_Click_1", form.btnPrint, EventArgs.Empty)
                Assert.Equal(1, answers.Texts.Count)
            End Using
            Assert.Equal(before, IO.Directory.GetFiles(folder, "*.png").Length)
            Using answers As Modal = Modal.Answer(DialogResult.Yes)
                CallPrivate(form, "btnPrint_Click_1", form.btnPrint, EventArgs.Empty)
            End Using
            Dim pages As String() = IO.Directory.GetFiles(folder, "*.png")
            Assert.Equal(before + 1, pages.Length)
            ' Takes the newest file by write time. Height greater than width means a portrait
            ' page.
            Using page As New Bitmap(pages.OrderBy(Function(p) IO.File.GetLastWriteTime(p)).Last())
                Assert.True(page.Height > page.Width)
            End Using
            ' Printing must leave the list with its one sheet.
            Assert.Equal(1, form.sprList2.Sheets.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheTilesSwitchThePages()
        Using form As New frmLPMain3
            form.mtiTong.PerformClick()
            Assert.Same(form.PageSliderPage4, form.psMain.SelectedPage)
            form.mtiResult.PerformClick()
            ' The second click must not add the months a second time. Twelve items means the list
            ' was filled only once.
            form.mtiResult.PerformClick()
            Assert.Same(form.PageSliderPage3, form.psMain.SelectedPage)
            ' A second click lists the months once.
            Assert.Equal(12, form.SearchMonthBox.Items.Count)
            form.mtiList.PerformClick()
            Assert.Same(form.PageSliderPage2, form.psMain.SelectedPage)
            form.mtiSend.PerformClick()
            Assert.Same(form.PageSliderPage1, form.psMain.SelectedPage)
        End Using
    End Sub
End Class
