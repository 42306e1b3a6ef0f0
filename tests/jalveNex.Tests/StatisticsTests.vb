' Job 6: the yearly quality indicators.
Public Class StatisticsTests

    <Fact>
    Public Sub TheYearGridShowsTheMonthsRatesAndADoubleClickListsTheMonthsPatients()
        Using form As frmLPMain3 = SentForm()
            form.mtiTong.PerformClick()
            form.cmbYear.Text = "2025"
            ' From 2019 on the year takes the 2019 layout, where row 1 is HbA1c.
            Assert.True(form.chk2019.Checked)
            ' Sheet index 1 holds the 2019 layout, and ticking chk2019 makes it the active sheet.
            Assert.Equal(1, form.sprGood.ActiveSheetIndex)
            CallPrivate(form, "btnGood_Click", form.btnGood, EventArgs.Empty)
            ' Both diabetics are in November's denominator, one was tested.
            Dim den As Long = Query("SELECT COUNT(DISTINCT lg_chart) FROM LPIGOOD2 WHERE lg_symd LIKE '202511%' AND lg_hba1c_den = 1").Rows(0)(0)
            Dim num As Long = Query("SELECT COUNT(DISTINCT lg_chart) FROM LPIGOOD2 WHERE lg_symd LIKE '202511%' AND lg_hba1c_num = 1").Rows(0)(0)
            Assert.Equal(2L, den)
            Assert.Equal(1L, num)
            Assert.Equal("50%", form.sprGood.ActiveSheet.Cells(1, 12).Text)
            ' Another month's cell reads "0 %", with a space, unlike the computed "50%", so the
            ' test pins both text forms.
            Assert.Equal("0 %", form.sprGood.ActiveSheet.Cells(1, 2).Text)

            ' The double-click on the HbA1c row in November opens the patient panel, whose labels
            ' repeat the counts of 2 and 1.
            CallPrivate(form, "sprGood_CellDoubleClick", form.sprGood, New FarPoint.Win.Spread.CellClickEventArgs(1, 12))
            Assert.True(SetVisible(form.pnlGoodSub))
            Assert.Equal(2, form.sprGoodSub.Sheets(0).RowCount)
            Assert.Equal("10000002", form.sprGoodSub.Sheets(0).Cells(0, 0).Text)
            Assert.Equal("2", form.lblDen.Text)
            Assert.Equal("1", form.lblNum.Text)
            CallPrivate(form, "btnClose_Click", form.btnClose, EventArgs.Empty)
            Assert.False(SetVisible(form.pnlGoodSub))

            ' Unticked, the 2018 layout on sheet 0, where HbA1c is row 3.
            form.chk2019.Checked = False
            ' Unticking chk2019 switches the grid back to sheet 0.
            Assert.Equal(0, form.sprGood.ActiveSheetIndex)
            CallPrivate(form, "btnGood_Click", form.btnGood, EventArgs.Empty)
            Assert.Equal("50%", form.sprGood.ActiveSheet.Cells(3, 12).Text)

            ' A diabetic without a diabetes code, listed once however often the tab is clicked.
            Query("UPDATE LPIGOOD2 SET lg_hba1c_den = 3 WHERE lg_chart = '10000005' AND lg_symd = '20251110'")
            Changed()
            ' The tab click's arguments carry only the tab index, so the active row and column
            ' tell the handler which indicator and month to list.
            form.sprGood.Sheets(0).ActiveRowIndex = 3
            form.sprGood.Sheets(0).ActiveColumnIndex = 12
            ' Clicking the tab twice still leaves one row, so the list is rebuilt each time rather
            ' than appended to.
            For click As Integer = 1 To 2
                CallPrivate(form, "sprGoodSub_SheetTabClick", form.sprGoodSub, New FarPoint.Win.Spread.SheetTabClickEventArgs(2))
            Next
            Assert.Equal(1, form.sprGoodSub.Sheets(2).RowCount)
            Assert.Equal("10000005", form.sprGoodSub.Sheets(2).Cells(0, 0).Text)

            ' 2019 unticked, on the 2019 sheet's tab: an MMSE without its test date is not met.
            Query("INSERT INTO LPIGOOD2 (lg_chart, lg_ibymd, lg_symd, lg_wymd, lg_mmse, lg_mmse_num, lg_mmse_den) " &
                  "VALUES ('10000001', '20190101', '20191110', '20191110', '', 1, 1), ('10000004', '20190101', '20191110', '20191110', '20191108', 1, 1)")
            form.cmbYear.Text = "2019"
            form.chk2019.Checked = False
            ' The 2019 sheet is chosen directly while the box stays unticked, so the handler works
            ' from the active sheet.
            form.sprGood.ActiveSheetIndex = 1
            CallPrivate(form, "sprGood_CellDoubleClick", form.sprGood, New FarPoint.Win.Spread.CellClickEventArgs(0, 12))
            Assert.Equal("2", form.lblDen.Text)
            Assert.Equal("1", form.lblNum.Text)
        End Using
    End Sub
End Class
