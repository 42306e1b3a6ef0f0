' The analysis that the send runs (LPBASE rules into LPIRESULT through AnalysisValueConv), its re-run, and the
' detail form's presets read back from it.
Public Class AnalysisTests

    Private Shared Function Result(index As String, index22 As String, chart As String, symd As String) As DataRow
        Return Query("SELECT * FROM LPIRESULT WHERE lr_index = @p0 AND lr_index22 = @p1 AND lr_chart = @p2 AND lr_symd = @p3", index, index22, chart, symd).Rows.Cast(Of DataRow).SingleOrDefault()
    End Function

    <Fact>
    Public Sub EachRuleStoresItsFiringPatientsWithTheirValuesAndNoOthers()
        SentForm().Dispose()
        Dim fired As IEnumerable(Of String) = Query("SELECT CONCAT(lr_index, ' ', lr_index22, ' ', lr_chart, ' ', lr_symd) FROM LPIRESULT ORDER BY 1").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
        Assert.Equal({"1 01 10000010 20251110", "1 02 10000005 20251110", "2 01 10000002 20251110", "3 04 10000007 20251110",
                      "3 16 10000003 20251110", "3 16 10000005 20251010", "4 05 10000005 20251010", "4 05 10000005 20251110",
                      "4 15 10000003 20251010", "4 15 10000003 20251110", "4 16 10000005 20251010", "4 16 10000005 20251110",
                      "99 01 10000003 20251010", "99 01 10000003 20251110", "99 02 10000002 20251110", "99 03 10000003 20251110",
                      "99 03 10000006 20251010", "99 03 10000006 20251110", "99 04 10000001 20251010", "99 05 10000002 20251010",
                      "99 06 10000006 20251010", "99 06 10000006 20251110", "B 01 10000006 20251010", "B 01 10000006 20251110",
                      "B 02 10000006 20251010", "B 02 10000006 20251110", "C 01 10000001 20251010", "C 01 10000001 20251110",
                      "C 08 10000007 20251110", "C 09 10000003 20251010", "C 09 10000003 20251110", "D 01 10000006 20251010",
                      "D 01 10000006 20251110", "E 03 10000004 20251110", "F 02 10000004 20251110", "H 02 10000005 20251110",
                      "K 01 10000005 20251110"}, fired)
        ' Weight: last month's and this month's weighing, the loss marked.
        Dim weight As DataRow = Result("2", "01", "10000002", "20251110")
        Assert.Equal({"R5%", "20251012", "62", "20251112", "58.5"}, {weight("lr_col1"), weight("lr_col2"), weight("lr_col3"), weight("lr_col4"), weight("lr_col5")})
        ' MMSE with the first item under 7 stored under 00; the date in the fifth column.
        Dim mmse As DataRow = Result("C", "01", "10000001", "20251110")
        Assert.Equal("00", mmse("lr_index2"))
        Assert.Equal({"18", "R정상(0)", "다소 손상됨(2)", "20251105"}, {mmse("lr_col1"), mmse("lr_col2"), mmse("lr_col3"), mmse("lr_col5")})
        ' Continence in the words that the detail form reads back.
        Dim coma As DataRow = Result("B", "02", "10000006", "20251110")
        Assert.Equal({"R예", "조절할수 있음", "조절할수 있음"}, {coma("lr_col1"), coma("lr_col2"), coma("lr_col3")})
        ' A disease of last month missing from this month's form.
        Assert.Equal("RX", Result("F", "02", "10000004", "20251110")("lr_col1"))
        ' Test dates older than the rule allows, with the writing date.
        Assert.Equal({"18", "R20250405", "20251012"}, {Result("99", "04", "10000001", "20251010")("lr_col1"), Result("99", "04", "10000001", "20251010")("lr_col2"), Result("99", "04", "10000001", "20251010")("lr_col3")})
        ' Pressure sores: this month's count by stage, the stage shallower than last month's marked.
        Assert.Equal("R1", Result("1", "01", "10000010", "20251110")("lr_col6"))
    End Sub

    <Fact>
    Public Sub TheAnalysisOnlyBoxAnalysesTheMonthAgainFromTheCopiedFormsWithoutCopying()
        Using form As frmLPMain3 = SentForm()
            Query("UPDATE LPILIST SET ll_e3_a = 0 WHERE ll_chart = '10000004' AND ll_symd = '20251110'")
            Query("DELETE FROM LPIRESULT WHERE lr_symd LIKE '202511%'")
            Changed()
            form.chkAnaly.Checked = True
            Send(form, "11", "11")
            Assert.NotNull(Result("F", "02", "10000004", "20251110"))
            Assert.NotNull(Result("2", "01", "10000002", "20251110"))
            ' The changed form was analysed as it stands in LPILIST, and not copied again from the OCS.
            Assert.Null(Result("E", "03", "10000004", "20251110"))
            Assert.Equal(0, CInt(Query("SELECT ll_e3_a FROM LPILIST WHERE ll_chart = '10000004' AND ll_symd = '20251110'").Rows(0)(0)))
            ' October stays as it was.
            Assert.NotNull(Result("99", "04", "10000001", "20251010"))
        End Using
    End Sub

    <Fact>
    Public Sub TheIndicatorsCountAnE10DiabeticALowerD9ThanLastMonthAndAnMmseScoreUpTo30AndKeepNoCriteriaFromTheSendBefore()
        Using form As frmLPMain3 = SentForm()
            Query("UPDATE LPISK2 SET lk_skcode = 'E10' WHERE lk_chart = '10000005' AND lk_skcode = 'E149'")
            Changed()
            Assert.Equal(1, CallPrivate(form, "Patient_Group2", "10000005", "20251110"))
            Dim now As DataTable = Query("SELECT * FROM LPILIST WHERE ll_chart = '10000001' AND ll_symd = '20251110'")
            Dim before As DataTable = Query("SELECT * FROM LPILIST WHERE ll_chart = '10000001' AND ll_symd = '20251010'")
            now.Rows(0)("ll_d9") = 1
            before.Rows(0)("ll_d9") = 3
            ' Improved: group 1 where the patient's group (skok) is 1, else 3.
            Assert.Equal(1, CallPrivate(form, "OutYakha_sk_Check", now.Rows(0), before, 1))
            Assert.Equal(3, CallPrivate(form, "OutYakha_sk_Check", now.Rows(0), before, 2))
            ' MMSE from 2019 on: a score of 0 to 30 with a test date counts, with the date; a score over 30 does not.
            Dim mmse As DataTable = Query("SELECT * FROM LPILIST WHERE ll_chart = '10000004' AND ll_symd = '20251110'")
            mmse.Rows(0)("ll_c6_b1") = 9
            Assert.Equal(120251108, CallPrivate(form, "MMSE_Nai_Check", mmse.Rows(0)))
            mmse.Rows(0)("ll_c6_b1") = 35
            Assert.Equal(2, CallPrivate(form, "MMSE_Nai_Check", mmse.Rows(0)))
            ' A send with the 2018 criteria after one with the 2019 criteria leaves the 2019 indicators out.
            Send(form, "11", "11")
            Assert.NotEqual(0L, Query("SELECT COUNT(*) FROM LPIGOOD2 WHERE lg_symd LIKE '202511%' AND lg_Ibilsu_den = 1").Rows(0)(0))
            Send(form, "11", "11", "01 2018년 7차 기준")
            Assert.Equal(0L, Query("SELECT COUNT(*) FROM LPIGOOD2 WHERE lg_symd LIKE '202511%' AND lg_Ibilsu_den = 1").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub APatientDischargedSinceTheLastSendLosesTheMonthsAnalysis()
        Using form As frmLPMain3 = SentForm()
            Assert.NotNull(Result("H", "02", "10000005", "20251110"))
            Query("UPDATE ltcdrglist SET ldl_dc = '1' WHERE ldl_auto = 13")
            Changed()
            Send(form, "11", "11")
            Assert.Equal(0L, AssessmentRows("10000005", "20251110"))
            Assert.NotNull(Result("4", "05", "10000005", "20251010"))
        End Using
    End Sub

    ' The detail form of one rule's row, loaded as a double-click on the list loads it.
    Private Shared Function Detail(index As String, index2 As String, chart As String, symd As String) As frmDetail
        Dim form As New frmDetail
        form.LprIndex1 = index
        form.LprIndex2 = index2
        form.proChart = chart
        form.proSymd = symd
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub TheDetailFormPresetsTheAnswersOfEachRuleFromItsResult()
        SentForm().Dispose()
        Using coma As frmDetail = Detail("B", "02", "10000006", "20251110")
            Assert.True(coma.optB11.Checked)
            Assert.True(coma.optE10.Checked)
            Assert.True(coma.optE20.Checked)
        End Using
        Using mmse As frmDetail = Detail("C", "01", "10000001", "20251110")
            Assert.True(mmse.optC6a1.Checked)
            Assert.Equal("18", mmse.txtC6b1.Text)
            Assert.Equal(New Date(2025, 11, 5), mmse.dtpC6b2.Value.Date)
            Assert.True(mmse.optC10.Checked)
        End Using
        ' A coma patient's feeding: the coma, nutrition and special care sections stacked in full.
        Using feeding As frmDetail = Detail("B", "03", "10000006", "20251110")
            Assert.Equal(feeding.GroupPanelB1.Height + feeding.GroupPanelH3.Height + feeding.GroupPanelK.Height + 90, feeding.Height)
            Assert.Equal(DockStyle.Top, feeding.GroupPanelK.Dock)
        End Using
        Using ventilator As frmDetail = Detail("K", "01", "10000005", "20251110")
            Assert.True(ventilator.chkK1j.Checked)
            Assert.True(ventilator.optC20.Checked)
        End Using
    End Sub
End Class
