' Job 2: the batch send and analysis of the send page.
Public Class SendTests

    <Fact>
    Public Sub BatchSendCopiesTheMonthsLeavesOutDischargedAndExcludedAndAnalyses()
        Using form As frmLPMain3 = SendSeedMonths()
            Dim list As DataTable = Query("SELECT * FROM LPILIST ORDER BY ll_chart, ll_symd")
            Dim ocs As DataTable = Query("SELECT * FROM ltcdrglist WHERE ldl_dc <> '1' AND ldl_yuhyung NOT IN ('07', '08') ORDER BY ldl_chart, ldl_startymd")
            Assert.Equal(ocs.Rows.Count, list.Rows.Count)
            For i As Integer = 0 To ocs.Rows.Count - 1
                Assert.Equal(ocs.Rows(i)("ldl_chart"), list.Rows(i)("ll_chart"))
                Assert.Equal(ocs.Rows(i)("ldl_startymd"), list.Rows(i)("ll_symd"))
                Assert.Equal(ocs.Rows(i)("ldl_suname"), list.Rows(i)("ll_suname"))
                Assert.Equal(CDbl(ocs.Rows(i)("ldl_h21_b1")), CDbl(list.Rows(i)("ll_h21_b1")))
                Assert.Equal(CInt(ocs.Rows(i)("ldl_d5")), CInt(list.Rows(i)("ll_d5")))
                Assert.Equal(CInt(ocs.Rows(i)("ldl_adl")), CInt(list.Rows(i)("ll_adl")))
                ' The resident number is stored encrypted again, and decrypts to what the OCS holds.
                Assert.NotEqual(ocs.Rows(i)("ldl_jumin"), list.Rows(i)("ll_jumin"))
                Assert.Equal(modCommon.DecryptValueFromHIRA(ocs.Rows(i)("ldl_jumin")), modCommon.DecryptValueFromHIRA(list.Rows(i)("ll_jumin")))
                Assert.Equal("OK", list.Rows(i)("ll_status2"))
            Next
            ' 10000008 was discharged and 10000009 is an excluded type in November.
            Assert.Equal(0, Query("SELECT * FROM LPILIST WHERE ll_chart IN ('10000008', '10000009') AND ll_symd LIKE '202511%'").Rows.Count)
            Assert.Equal(1, Query("SELECT * FROM LPILIST WHERE ll_chart = '10000008' AND ll_symd LIKE '202510%'").Rows.Count)
            ' Diagnoses of the inpatient kind only, indicators for every copied row, rule results.
            Assert.Equal(Query("SELECT * FROM jinryo01.js202511 WHERE js_weibgu = '1' AND js_chart NOT IN ('10000008', '10000009')").Rows.Count,
                         Query("SELECT * FROM LPISK2 WHERE lk_symd LIKE '202511%'").Rows.Count)
            Assert.Equal(list.Rows.Count, Query("SELECT * FROM LPIGOOD2").Rows.Count)
            Assert.NotEqual(0, Query("SELECT * FROM LPIRESULT").Rows.Count)
            Assert.False(form.bar.Visible)
            ' A month without forms says so.
            Using answers As Modal = Modal.Answer(DialogResult.OK)
                Send(form, "12", "12")
                Assert.Contains("해당월의 평가표가 존재하지 않습니다.", answers.Texts.Single())
            End Using
        End Using
    End Sub
End Class
