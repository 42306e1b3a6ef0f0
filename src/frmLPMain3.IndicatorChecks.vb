' Computes coded indicator results for one record, held as a DataRow of ll_ columns, by reading
' fixed column codes and returning small integers. In most checks an ll_gubun value of "1"
' short-circuits to a reserved code: 9, or 10 for the two ADL checks. Both ADL variants compare
' the current row with the first row of a previous-record table, and return 10 when that table is
' null or empty. ADL_Check scores each of ten items through ADL_Check_sub, which accumulates four
' ByRef counters. ADL_Check_2019 instead compares two totals from newADLGaesan.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Two independent flags are combined into one code. The dummy flag comes from ll_e3_g, and the
    ''' H/L level is H if any one of four groups of conditions holds.
    ''' </summary>
    Private Function donyo_HL_Check(dR As DataRow) As Integer
        Dim onoff As String = ""
        Dim HL As String = "L"
        Dim dummy As String = "0"
        If dR("ll_gubun") = "1" Then
            Return 9
        End If
        If dR("ll_e3_g") = "1" Then dummy = "1"
        If dR("ll_e1") = "3" Then
            HL = "H"
        ElseIf Val(dR("ll_i1_a3")) > 0 Or Val(dR("ll_i1_a4")) > 0 Then
            HL = "H"
        ElseIf (dR("ll_b1") = "1" And dR("ll_d1") >= "4" And dR("ll_d2") >= "4" And dR("ll_d3") >= "4" And dR("ll_d4") >= "4" And dR("ll_d5") >= "4" And dR("ll_d6") >= "4" And dR("ll_d7") >= "4" And dR("ll_d8") >= "4" And dR("ll_d9") >= "4" And dR("ll_d3") >= "4" And dR("ll_d10") >= "4") Then
            HL = "H"
        ElseIf dR("ll_f1_e") = "1" Or dR("ll_f1_f") = "1" Or dR("ll_f1_k") = "1" Then
            HL = "H"
        End If
        ' The result matrix is: dummy and H gives 1, dummy and L gives 3, no dummy and H gives 2,
        ' no dummy and L gives 4.
        If dummy = "1" Then
            If HL = "H" Then
                Return 1
            Else
                Return 3
            End If
        Else
            If HL = "H" Then
                Return 2
            Else
                Return 4
            End If
        End If
    End Function
    ''' <summary>
    ''' A row in Patient_Group2 group 1 gets 2 unless ll_f1_a and ll_f1_a2_a are both 1 and
    ''' ll_f1_a2_b2 is filled. A row outside that group gets 3 or 0, depending only on ll_f1_a.
    ''' </summary>
    Private Function HbA1c_Run_Check(dR As DataRow) As Integer
        Dim Gaesan = 0
        If dR("ll_gubun") = "1" Then
            Gaesan = 9
            Return Gaesan
        Else
            Dim rtn = Patient_Group2(dR("ll_chart"), dR("ll_symd"))
            If rtn = 1 Then
                If dR("ll_f1_a") = 1 Then
                    If dR("ll_f1_a2_a") = 1 Then
                        If dR("ll_f1_a2_b2") <> "" Then
                            ' The date limit against ll_wymd applies only for a 2019 ll_symd or
                            ' when Jogun is 2. Otherwise a filled date always yields the encoded
                            ' result.
                            If Strings.Left(dR("ll_symd"), 4) = "2019" Or Jogun = 2 Then
                                If dR("ll_f1_a2_b2") <= dR("ll_wymd") Then
                                    ' "1" is prefixed to the 8-digit date string and the result is
                                    ' converted to Integer. For example, 20190305 becomes
                                    ' 120190305, so any result above 9 carries the date after its
                                    ' leading 1.
                                    Gaesan = 1 & dR("ll_f1_a2_b2")
                                    '시스템일자가 2019년 이하일때는 해당월 전월 1일보다 낮거나 같을때
                                Else
                                    Gaesan = 2
                                End If

                            Else
                                Gaesan = 1 & dR("ll_f1_a2_b2")
                                '입원일 경우에는 선택된 날짜와 상관없이 해당월 이전날짜일 경우 무조건 후속조사
                            End If
                        Else
                            Gaesan = 2
                        End If
                    Else
                        Gaesan = 2
                    End If
                Else
                    Gaesan = 2
                End If
            Else
                If dR("ll_f1_a") = 1 Then
                    Gaesan = 3
                Else
                    Gaesan = 0
                End If
            End If
            Return Gaesan
        End If

    End Function

    ''' <summary>
    ''' ll_b1 or ll_d11 equal to 1 excludes the row with 9. Otherwise the result is 1 only when
    ''' ll_h21_a is 1 and the ll_h21_b2 date falls 0 to 7 days before ll_wymd.
    ''' </summary>
    Private Function Weight_Check(dR As DataRow) As Integer

        If dR("ll_b1") = 1 Or dR("ll_d11") = 1 Then
            Return 9
        ElseIf dR("ll_h21_a") = 1 Then
            If Trim(dR("ll_h21_b2")) = "" Then
                Return 2
            ElseIf Not IsDate(Format(Val(dR("ll_h21_b2")), "0000-00-00")) Or Not IsDate(Format(Val(dR("ll_wymd")), "0000-00-00")) Then
                Return 2
            Else
                Dim d1 As DateTime = New DateTime(Strings.Left(dR("ll_h21_b2"), 4), Mid(dR("ll_h21_b2"), 5, 2), Mid(dR("ll_h21_b2"), 7, 2))
                Dim d2 As DateTime = New DateTime(Strings.Left(dR("ll_wymd"), 4), Mid(dR("ll_wymd"), 5, 2), Mid(dR("ll_wymd"), 7, 2))

                ' The difference is ll_wymd minus ll_h21_b2. For example, 20190301 to 20190305
                ' gives 4, which returns 1, while a later ll_h21_b2 gives a negative value, which
                ' returns 2.
                Dim iDifference As Long = DateDiff(DateInterval.Day, d1, d2)
                If iDifference >= 0 And iDifference <= 7 Then
                    Return 1
                Else
                    Return 2
                End If
            End If
        Else
            Return 2
        End If
    End Function
    Private Function ADL_Check(dR As DataRow, PrevdT As DataTable, SkOk As Integer) As Integer
        Dim ptChart As String = dR("ll_chart")
        Dim symd As String = dR("ll_symd")
        Dim Gaesan = ""

        Dim dnCount As Integer = 0
        Dim downCnt1 = 0
        Dim downCnt2 = 0
        Dim upCnt1 = 0
        Dim upCnt2 = 0
        Dim nchg(10) As Integer
        If dR("ll_gubun") = "1" Then
            Gaesan = 10
            Return Gaesan
        End If
        If PrevdT IsNot Nothing AndAlso PrevdT.Rows.Count > 0 Then
            Dim nCnt As Integer = 0
            If PrevdT.Rows(0)("ll_d1") = "4" Or PrevdT.Rows(0)("ll_d1") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d2") = "4" Or PrevdT.Rows(0)("ll_d2") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d3") = "4" Or PrevdT.Rows(0)("ll_d3") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d4") = "4" Or PrevdT.Rows(0)("ll_d4") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d5") = "4" Or PrevdT.Rows(0)("ll_d5") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d6") = "4" Or PrevdT.Rows(0)("ll_d6") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d7") = "4" Or PrevdT.Rows(0)("ll_d7") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d8") = "4" Or PrevdT.Rows(0)("ll_d8") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d9") = "4" Or PrevdT.Rows(0)("ll_d9") = "8" Then nCnt = nCnt + 1
            If PrevdT.Rows(0)("ll_d10") = "4" Or PrevdT.Rows(0)("ll_d10") = "8" Then nCnt = nCnt + 1

            ' If 8 or more of the ten previous items hold "4" or "8", the row gets 9 before any
            ' change is measured.
            If nCnt >= 8 Then
                Gaesan = 9
                Return Gaesan
            End If

            ' All ten calls share the same four ByRef counters, so each item adds to totals that
            ' are judged only after the last call.
            nchg(0) = ADL_Check_sub(PrevdT.Rows(0)("ll_d1"), dR("ll_d1"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(1) = ADL_Check_sub(PrevdT.Rows(0)("ll_d2"), dR("ll_d2"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(2) = ADL_Check_sub(PrevdT.Rows(0)("ll_d3"), dR("ll_d3"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(3) = ADL_Check_sub(PrevdT.Rows(0)("ll_d4"), dR("ll_d4"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(4) = ADL_Check_sub(PrevdT.Rows(0)("ll_d5"), dR("ll_d5"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(5) = ADL_Check_sub(PrevdT.Rows(0)("ll_d6"), dR("ll_d6"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(6) = ADL_Check_sub(PrevdT.Rows(0)("ll_d7"), dR("ll_d7"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(7) = ADL_Check_sub(PrevdT.Rows(0)("ll_d8"), dR("ll_d8"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(8) = ADL_Check_sub(PrevdT.Rows(0)("ll_d9"), dR("ll_d9"), downCnt1, downCnt2, upCnt1, upCnt2)
            nchg(9) = ADL_Check_sub(PrevdT.Rows(0)("ll_d10"), dR("ll_d10"), downCnt1, downCnt2, upCnt1, upCnt2)

            Dim dn9Cnt As Integer = 0
            If nchg(0) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(1) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(2) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(3) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(4) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(5) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(6) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(7) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(8) = 8 Then dn9Cnt = dn9Cnt + 1
            If nchg(9) = 8 Then dn9Cnt = dn9Cnt + 1
            If dn9Cnt >= 8 Then
                Gaesan = 9
            End If
            Dim CntDown As Boolean = False
            Dim CntUp As Boolean = False
            ' Two one-point increases, or any single increase of two or more points, mark a down
            ' change, and any decrease marks an up change. For example, items going 2 to 3 and 1
            ' to 2 give downCnt1 = 2 with no up change, which yields 1 when SkOk is 1 and 3
            ' otherwise.
            If downCnt1 >= 2 Or downCnt2 >= 1 Then CntDown = True
            If upCnt1 >= 1 Or upCnt2 >= 1 Then CntUp = True
            If CntDown = True And CntUp = True Then
                Gaesan = 9
            ElseIf CntDown = True And CntUp = False Then
                If SkOk = 1 Then
                    Gaesan = 1
                Else
                    Gaesan = 3
                End If
            ElseIf CntDown = False And CntUp = True Then
                If SkOk = 1 Then
                    Gaesan = 2
                Else
                    Gaesan = 4
                End If
            ElseIf CntDown = False And CntUp = False Then
                If SkOk = 1 Then
                    Gaesan = 2
                Else
                    Gaesan = 4
                End If
            End If

        Else
            Gaesan = 10
        End If
        Return Gaesan
    End Function
    ''' <summary>
    ''' Item values are converted to Integer on entry. An increase from PrevADL to NowADL feeds the
    ''' D counters and a decrease feeds the U counters, each split by a difference of exactly 1
    ''' versus 2 or more. Equal values change nothing.
    ''' </summary>
    Private Function ADL_Check_sub(PrevADL As Integer, NowADL As Integer, ByRef DCnt1 As Integer, ByRef DCnt2 As Integer, ByRef UCnt1 As Integer, ByRef UCnt2 As Integer) As Integer
        Dim iDiff As Integer = 0
        Dim DownCnt As Integer = 0
        Dim UpCnt As Integer = 0
        ' Once earlier items have recorded both a down and an up change, no further items are
        ' counted. This does not alter the caller's outcome, since both flags are already set.
        If (DCnt1 > 0 Or DCnt2 > 0) And (UCnt1 > 0 Or UCnt2 > 0) Then
            Return 9
        End If
        If PrevADL < NowADL Then
            iDiff = NowADL - PrevADL
            If iDiff = 1 Then
                DCnt1 = DCnt1 + 1
            ElseIf iDiff >= 2 Then
                DCnt2 = DCnt2 + 1
            End If
        ElseIf PrevADL > NowADL Then
            iDiff = PrevADL - NowADL
            If iDiff = 1 Then
                UCnt1 = UCnt1 + 1
            ElseIf iDiff >= 2 Then
                UCnt2 = UCnt2 + 1
            End If
        End If
    End Function
    ''' <summary>
    ''' No previous record gives 10. A previous record with every item at "0", or both records
    ''' having an ll_sucode starting with "A1", gives 9 before any totals are compared.
    ''' </summary>
    Private Function ADL_Check_2019(dR As DataRow, PrevdT As DataTable, SkOk As Integer) As Integer
        Dim ptChart As String = dR("ll_chart")
        Dim symd As String = dR("ll_symd")
        Dim Gaesan = ""

        If dR("ll_gubun") = "1" Then
            Gaesan = 10
            Return Gaesan
        End If
        If PrevdT IsNot Nothing AndAlso PrevdT.Rows.Count > 0 Then

            If PrevdT.Rows(0)("ll_d1") = "0" And PrevdT.Rows(0)("ll_d2") = "0" And PrevdT.Rows(0)("ll_d3") = "0" And PrevdT.Rows(0)("ll_d4") = "0" And PrevdT.Rows(0)("ll_d5") = "0" And PrevdT.Rows(0)("ll_d6") = "0" And PrevdT.Rows(0)("ll_d7") = "0" And PrevdT.Rows(0)("ll_d8") = "0" And PrevdT.Rows(0)("ll_d9") = "0" And PrevdT.Rows(0)("ll_d10") = "0" Then
                Gaesan = 9
                Return Gaesan
            End If
            ' Concatenating with "" turns a null ll_sucode into an empty string, so Trim and Left
            ' do not fail on DBNull.
            If Strings.Left(Trim(PrevdT.Rows(0)("ll_sucode") & ""), 2) = "A1" And Strings.Left(Trim(dR("ll_sucode") & ""), 2) = "A1" Then
                Gaesan = 9
                Return Gaesan
            End If
            ' Both rows are scored by newADLGaesan with identical arguments. A lower current total
            ' gives 2, a higher one gives 1, and an equal one gives 3.
            Dim PrevADL = newADLGaesan(0, 0, 0, 0, PrevdT.Rows(0), True)
            Dim NowADL = newADLGaesan(0, 0, 0, 0, dR, True)

            If PrevADL = NowADL Then
                Gaesan = 3
            ElseIf PrevADL > NowADL Then
                Gaesan = 2
            Else
                Gaesan = 1
            End If
        Else
            Gaesan = 10
        End If
        Return Gaesan
    End Function
    ''' <summary>
    ''' Ilsu is returned ByRef as the number of days from ll_ibymd to the last day of the ll_symd
    ''' month. It is computed before the ll_sucode test, so the caller receives it even when the
    ''' result is 9.
    ''' </summary>
    Private Function IbwonIlsu_Check(dR As DataRow, ByRef Ilsu As Integer) As Integer
        Dim START1 As Date
        ' The month's last day is found by taking day 1, adding a month and stepping back one day.
        ' For example, 20190215 gives 2019-02-01, then 2019-03-01, then 2019-02-28.
        START1 = New DateTime(Strings.Left(dR("ll_symd"), 4), Mid(dR("ll_symd"), 5, 2), "01")
        START1 = START1.AddMonths(1)
        START1 = START1.AddDays(-1)
        ' ll_ibymd must be exact yyyyMMdd, otherwise ParseExact throws. For example, 20180901 to
        ' 2019-02-28 is 180 days, which returns 2, and one day earlier would return 1.
        Ilsu = DateDiff(DateInterval.Day, DateTime.ParseExact(dR("ll_ibymd"), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture), START1)

        If Strings.Left(Trim(dR("ll_sucode") & ""), 2) = "A1" Or Strings.Left(Trim(dR("ll_sucode") & ""), 2) = "A2" Or Strings.Left(Trim(dR("ll_sucode") & ""), 2) = "A3" Then
            Return 9
        ElseIf Ilsu >= 181 Then
            Return 1
        Else
            Return 2
        End If

    End Function

End Class
