' Compares a chart's monthly record with its previous-month record. Each previous-month lookup
' reads the LPILIST row for the same chart and admission date whose ll_symd falls one month
' earlier. skData_insert copies a month's special-code rows from the monthly js table into LPISK2,
' and VCodeCheck later reads LPISK2 to see whether a V000 or V274 code newly applies.
' PrevWeightCheck05 combines VCodeCheck and PrevWeight05 into a status code, while PrevWeightCheck
' adds a 10% weight-loss test behind the 5% one. On closing, the form moves the current record's
' ll_status2 from 'R' to 'OK'.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar

Imports MySql.Data.MySqlClient

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Copies one chart's js rows for a month into LPISK2, one REPLACE per row. The table name and
    ''' LIKE prefix come from the first six characters of Symd, so 20240315 reads table js202403 and
    ''' rows whose js_ymd starts with 202403. Each written row gets sequence i starting at 1 in
    ''' query order. REPLACE overwrites a row with an equal key instead of adding a duplicate.
    ''' </summary>
    Private Sub skData_insert(ByVal Chart As String, ByVal Symd As String)
        Dim SQL As String = ""
        Dim Rs As DataTable
        Dim SqlS As String = ""


        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim t As Integer = 0

        SQL = " SELECT * FROM js" & Microsoft.VisualBasic.Left(Symd, 6)
        SQL = SQL & " WHERE js_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
        SQL = SQL & " AND js_ymd like '" & Microsoft.VisualBasic.Left(Symd, 6) & "%' "
        SQL = SQL & " AND js_weibgu = '1' "
        ' The read passes a different third argument than the writes below, which use
        ' Setup.OcsDatabaseName.
        Rs = modCommon.My_SELECT(LocalDbConnection, SQL, "jinryo" & Setup.OcsSaup)

        If Rs.Rows.Count > 0 Then
            For Each dRR As DataRow In Rs.Rows
                t = t + 1
                i = i + 1
                SqlS = " REPLACE INTO "
                ' Values are positional, so their order must match LPISK2's column order: chart,
                ' month, sequence, date, skcode, special code.
                SqlS = SqlS & " LPISK2 VALUES ('" & MySqlHelper.EscapeString(Trim(dRR.Item("js_chart") & "")) & "', '" & Microsoft.VisualBasic.Left(Symd, 6) & "', " & i & ", '" & MySqlHelper.EscapeString(Trim(dRR.Item("js_ymd") & "")) & "', '" & MySqlHelper.EscapeString(Trim(dRR.Item("js_skcode") & "")) & "', '" & MySqlHelper.EscapeString(Trim(dRR.Item("js_specialcode") & "")) & "' ) "
                modCommon.My_EXECUTE(LocalDbConnection, SqlS, Setup.OcsDatabaseName)
            Next
        End If
        Rs = Nothing
    End Sub
    ''' <summary>
    ''' Maps an ADL code to its label through ByRef Col. Codes 0 to 4 give the five help levels and
    ''' 8 gives the not-occurred label. Any other value leaves Col as the caller passed it.
    ''' </summary>
    Private Sub ADLConv(ByVal d As Integer, ByRef Col As String)
        Dim ad1 As String = "완전자립"
        Dim ad2 As String = "감독필요"
        Dim ad3 As String = "약간의 도움"
        Dim ad4 As String = "상당한 도움"
        Dim ad5 As String = "전적인 도움"
        Dim ad6 As String = "행위발생 안함"

        Select Case d
            Case 0
                Col = ad1
            Case 1
                Col = ad2
            Case 2
                Col = ad3
            Case 3
                Col = ad4
            Case 4
                Col = ad5
            Case 8
                Col = ad6
        End Select
    End Sub

    ''' <summary>
    ''' Fills Cnt(0) to Cnt(3) from the previous month's ll_i1_a1 to ll_i1_a4, so Cnt needs at least
    ''' four slots. Returns False and leaves Cnt untouched when there is no previous row or all four
    ''' counts are zero.
    ''' </summary>
    Private Function PrevYokchangCount(ByVal dRR As DataRow, ByRef Cnt() As Integer) As Boolean
        '2. 욕창(압력궤양)

        Dim SQL As String = ""
        Dim PrevdT As DataTable
        Dim Prevdate As Date

        PrevYokchangCount = True

        ' ll_symd is a yyyymmdd number formatted as a date: 20240315 becomes 2024-03-15, then
        ' moves back to 2024-02-15. AddMonths clamps the day, so 20240331 becomes 2024-02-29.
        Prevdate = CDate(Microsoft.VisualBasic.Format(Val(dRR.Item("ll_symd")), "0000-00-00"))
        Prevdate = Prevdate.AddMonths(-1)

        SQL = "SELECT * FROM LPILIST "
        SQL = SQL & " WHERE  " & "ll_chart = '" & MySqlHelper.EscapeString(dRR.Item("ll_chart") & "") & "' "
        SQL = SQL & " AND " & "ll_ibymd = '" & MySqlHelper.EscapeString(dRR.Item("ll_ibymd") & "") & "' "
        ' The prefix is the first six characters of the date's string form with dashes removed. It
        ' is 202402 only when the current culture writes the year first with dashes.
        SQL = SQL & " AND ll_symd like '" & Microsoft.VisualBasic.Left(Replace(Prevdate.ToString(), "-", ""), 6) & "%' "
        ' Ordering by ll_wymd with LIMIT 1 picks the earliest-written record of that month, so the
        ' loop below runs at most once.
        SQL = SQL & " ORDER BY ll_wymd LIMIT 1"

        PrevdT = modCommon.My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If PrevdT.Rows.Count > 0 Then
            For Each dRR1 As DataRow In PrevdT.Rows
                If (Val(dRR1.Item("ll_i1_a1")) + Val(dRR1.Item("ll_i1_a2")) + Val(dRR1.Item("ll_i1_a3")) + Val(dRR1.Item("ll_i1_a4"))) = 0 Then
                    PrevYokchangCount = False
                Else
                    Cnt(0) = Val(dRR1.Item("ll_i1_a1"))
                    Cnt(1) = Val(dRR1.Item("ll_i1_a2"))
                    Cnt(2) = Val(dRR1.Item("ll_i1_a3"))
                    Cnt(3) = Val(dRR1.Item("ll_i1_a4"))
                    PrevYokchangCount = True
                End If
            Next
        Else
            PrevYokchangCount = False
        End If
        PrevdT = Nothing
    End Function

    ''' <summary>
    ''' Runs the same previous-month lookup as PrevYokchangCount and returns that single row, or
    ''' Nothing when the month has no record.
    ''' </summary>
    Private Function PrevF1Check(ByVal dRR As DataRow) As DataRow
        Dim SQL As String = ""
        Dim PrevdT As DataTable
        Dim Prevdate As Date

        Prevdate = CDate(Microsoft.VisualBasic.Format(Val(dRR.Item("ll_symd")), "0000-00-00"))
        Prevdate = Prevdate.AddMonths(-1)

        SQL = "SELECT * FROM LPILIST "
        SQL = SQL & " WHERE  " & "ll_chart = '" & MySqlHelper.EscapeString(dRR.Item("ll_chart") & "") & "' "
        SQL = SQL & " AND " & "ll_ibymd = '" & MySqlHelper.EscapeString(dRR.Item("ll_ibymd") & "") & "' "
        SQL = SQL & " AND ll_symd like '" & Microsoft.VisualBasic.Left(Replace(Prevdate.ToString(), "-", ""), 6) & "%' "
        SQL = SQL & " ORDER BY ll_wymd LIMIT 1"

        PrevdT = modCommon.My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If PrevdT.Rows.Count > 0 Then
            Return PrevdT.Rows(0)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Runs the 5% test against PrevdT through PrevWeight05. Only when that ratio stays below 0.05
    ''' does it run a 10% test on a freshly queried previous-month row. PrevT, PrevY and PrevW are
    ''' cleared first. They end up holding the threshold label, previous measurement date and
    ''' previous weight only when a test passes.
    ''' </summary>
    Private Function PrevWeightCheck(ByVal dRR As DataRow, ByVal PrevdT As DataTable, ByRef PrevT As String, ByRef PrevY As String, ByRef PrevW As String) As Boolean
        Dim SQL As String = ""
        Dim PrevdTdT As DataTable
        Dim Prevdate As Date

        Dim MinusValue As Single
        Dim MinusValue10 As Single


        PrevWeightCheck = True

        PrevT = ""
        PrevY = ""
        PrevW = ""


        MinusValue = 0
        MinusValue10 = 0
        PrevWeightCheck = PrevWeight05(dRR, PrevdT, PrevT, PrevY, PrevW, MinusValue)

        ' MinusValue stays 0 when PrevdT is empty or its row lacks a measurement, so those cases
        ' also reach the 10% test. In this branch the Boolean from PrevWeight05 is replaced.
        If MinusValue < 0.05 Then
            Prevdate = CDate(Microsoft.VisualBasic.Format(Val(dRR.Item("ll_symd")), "0000-00-00"))
            Prevdate = Prevdate.AddMonths(-1)
            SQL = "SELECT * FROM LPILIST "
            SQL = SQL & " WHERE  " & "ll_chart = '" & MySqlHelper.EscapeString(dRR.Item("ll_chart") & "") & "' "
            SQL = SQL & " AND " & "ll_ibymd = '" & MySqlHelper.EscapeString(dRR.Item("ll_ibymd") & "") & "' "
            SQL = SQL & " AND ll_symd like '" & Microsoft.VisualBasic.Left(Replace(Prevdate.ToString(), "-", ""), 6) & "%' "
            SQL = SQL & " ORDER BY ll_wymd LIMIT 1"

            PrevdTdT = modCommon.My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

            If PrevdTdT.Rows.Count > 0 Then
                For Each dRR1 As DataRow In PrevdTdT.Rows
                    If dRR1.Item("ll_h21_a") = 1 And Not (dRR1.Item("ll_h21_b1") & "" = "") And Not (dRR1.Item("ll_h21_b2") & "" = "") Then
                        ' Loss ratio is (previous − current) / previous, rounded to three places.
                        ' For example, 60 then 53 gives 0.117, which meets 0.1.
                        MinusValue10 = Math.Round((Val(dRR1.Item("ll_h21_b1")) - Val(dRR.Item("ll_h21_b1"))) / Val(dRR1.Item("ll_h21_b1")), 3)
                        If MinusValue10 >= 0.1 Then
                            PrevT = "10%"
                            PrevY = dRR1.Item("ll_h21_b2") & ""
                            PrevW = dRR1.Item("ll_h21_b1") & ""
                            PrevWeightCheck = True
                        Else
                            PrevWeightCheck = False
                        End If
                    Else
                        PrevWeightCheck = False
                    End If
                Next
            Else
                PrevWeightCheck = False
            End If
            PrevdTdT = Nothing
        Else
            ' Reached when PrevWeight05 reported a drop of at least 0.05, with PrevT already set
            ' to 5%.
            PrevWeightCheck = True
        End If


    End Function

    ''' <summary>
    ''' Computes the loss ratio from only the first row of PrevdT (Exit For) and returns it through
    ''' down, whether or not it reaches 0.05. PrevLtcdrg is 1 when a previous row exists and 0
    ''' otherwise, so callers can tell a missing record from a failed test. down is left unchanged
    ''' when the row lacks the measured flag, the weight or the date.
    ''' </summary>
    Private Function PrevWeight05(ByVal dRR As DataRow, ByVal PrevdT As DataTable, ByRef PrevT As String, ByRef PrevY As String, ByRef PrevW As String, ByRef down As Single, Optional ByRef PrevLtcdrg As Integer = 0) As Boolean
        Dim SQL As String = ""

        If Not (PrevdT Is Nothing) AndAlso PrevdT.Rows.Count > 0 Then
            PrevLtcdrg = 1
            For Each dRR1 As DataRow In PrevdT.Rows
                If dRR1.Item("ll_h21_a") = 1 And Not (dRR1.Item("ll_h21_b1") & "" = "") And Not (dRR1.Item("ll_h21_b2") & "" = "") Then
                    ' For example, previous 60 and current 56 give 0.067, so PrevT becomes 5%.
                    down = Math.Round((Val(dRR1.Item("ll_h21_b1")) - Val(dRR.Item("ll_h21_b1"))) / Val(dRR1.Item("ll_h21_b1")), 3)
                    If down >= 0.05 Then
                        PrevT = "5%"
                        PrevY = dRR1.Item("ll_h21_b2") & ""
                        PrevW = dRR1.Item("ll_h21_b1") & ""
                        PrevWeight05 = True
                    Else
                        PrevWeight05 = False
                    End If
                Else
                    PrevWeight05 = False
                End If
                Exit For
            Next
        Else
            PrevLtcdrg = 0
            PrevWeight05 = False
        End If
    End Function

    ''' <summary>
    ''' Returns a status code. 9 excludes the record: no previous table, ll_b1 or ll_d11 set, or a
    ''' newly applying special code. 1 means a loss of at least 5%. 2 means measured but no such
    ''' loss, or dates that will not parse. 3 means not measured, outside the measurement window, or
    ''' no previous row.
    ''' </summary>
    Private Function PrevWeightCheck05(ByVal dRR As DataRow, ByVal PrevdT As DataTable, ByRef PrevT As String, ByRef PrevY As String, ByRef PrevW As String) As Integer
        '1-2. 전월 대비 5% 이상 체중 감소 확인

        Dim PrevvType As Integer
        Dim DownValue As Single
        Dim PrevFlag As Boolean

        PrevWeightCheck05 = 9

        If PrevdT Is Nothing Then
            PrevWeightCheck05 = 9
            Exit Function
        End If

        ' Exclusions are tested before any weight logic. VCodeCheck reads PrevdT.Rows(0), so
        ' PrevdT must hold a row by then.
        If dRR.Item("ll_b1") = 1 Or dRR.Item("ll_d11") = 1 Then
            PrevWeightCheck05 = 9
            Exit Function
        End If

        'v코드 체크
        If VCodeCheck(dRR, PrevdT) = True Then
            PrevWeightCheck05 = 9
            Exit Function
        End If

        If dRR.Item("ll_h21_a") = 1 Then
            PrevFlag = True

            PrevvType = 0

            ' ll_h21_b2 holds the current measurement date as yyyymmdd text; a blank date reports
            ' 2 rather than 3.
            If Trim(dRR.Item("ll_h21_b2")) = "" Then
                '전월체중측정 없을 경우
                PrevWeightCheck05 = 2
                Exit Function
            End If

            If IsDate((Format(Val(dRR.Item("ll_h21_b2")), "0000-00-00"))) = False Or IsDate((Format(Val(dRR.Item("ll_wymd")), "0000-00-00"))) = False Then
                PrevWeightCheck05 = 2
                Exit Function
            End If

            ' Both dates are cut from yyyymmdd text. DateCnt counts days from measurement to
            ' ll_wymd: measured 20240310 and written 20240315 gives 5, inside the 0–7 day window.
            ' A measurement after the write date gives a negative count and status 3.
            Dim PrevTodateYmd As Date = New Date(Microsoft.VisualBasic.Left(dRR.Item("ll_h21_b2"), 4), Mid(dRR.Item("ll_h21_b2"), 5, 2), Mid(dRR.Item("ll_h21_b2"), 7, 2))
            Dim Todate15Ymd As Date = New Date(Microsoft.VisualBasic.Left(dRR.Item("ll_wymd"), 4), Mid(dRR.Item("ll_wymd"), 5, 2), Mid(dRR.Item("ll_wymd"), 7, 2))
            Dim DateCnt As Long = DateDiff(DateInterval.Day, PrevTodateYmd, Todate15Ymd)
            If DateCnt >= 0 And DateCnt <= 7 Then
                PrevFlag = PrevWeight05(dRR, PrevdT, PrevT, PrevY, PrevW, DownValue, PrevvType)
                ' PrevWeight05 leaves PrevvType at 0 only when PrevdT has no rows.
                If PrevvType = 0 Then
                    PrevWeightCheck05 = 3
                    Exit Function
                End If

                ' DownValue stays 0 when the previous row lacked a usable measurement, so that
                ' case reports 2.
                If DownValue >= 0.05 Then
                    PrevWeightCheck05 = 1
                Else
                    PrevWeightCheck05 = 2
                End If

            Else
                '측정대상기간이 아님
                PrevWeightCheck05 = 3
                Exit Function
            End If

        Else
            PrevWeightCheck05 = 3
        End If
    End Function

    ''' <summary>
    ''' Returns True only when a V000 or V274 code applies on or before the current ll_symd but not
    ''' on or before the previous record's ll_symd. Each query takes one LPISK2 row with lk_dup '1'
    ''' and lk_skymd not after the given date. With no ORDER BY, the server decides which matching
    ''' row comes back.
    ''' </summary>
    Private Function VCodeCheck(ByVal dR As DataRow, ByVal PrevdT As DataTable) As Boolean
        Dim SQL As String = ""
        Dim RS As DataTable
        Dim NowV As Boolean = False
        Dim PrevV As Boolean = False

        SQL = " SELECT * FROM LPISK2 "
        SQL = SQL & " WHERE lk_chart = '" & MySqlHelper.EscapeString(dR.Item("ll_chart") & "") & "' "
        SQL = SQL & " AND lk_skymd <= '" & MySqlHelper.EscapeString(dR.Item("ll_symd") & "") & "'  "
        SQL = SQL & " AND lk_dup = '1' "

        SQL = SQL & " LIMIT 1 "

        RS = modCommon.My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)
        If RS.Rows.Count > 0 Then
            ' Trimming and uppercasing let values such as ' v274' match.
            If Trim(RS.Rows(0).Item("lk_specialcode") & "").ToString.ToUpper = "V000" Or Trim(RS.Rows(0).Item("lk_specialcode") & "").ToString.ToUpper = "V274" Then
                NowV = True
            End If
        End If
        RS = Nothing

        SQL = "SELECT * FROM LPISK2 "
        SQL = SQL & " WHERE lk_chart = '" & MySqlHelper.EscapeString(dR.Item("ll_chart") & "") & "' "
        SQL = SQL & " AND lk_skymd <= '" & MySqlHelper.EscapeString(PrevdT.Rows(0).Item("ll_symd") & "") & "' "
        SQL = SQL & " AND lk_dup = '1' "

        SQL = SQL & " LIMIT 1 "

        RS = modCommon.My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)
        If RS.Rows.Count > 0 Then
            If Trim(RS.Rows(0).Item("lk_specialcode") & "").ToString.ToUpper = "V000" Or Trim(RS.Rows(0).Item("lk_specialcode") & "").ToString.ToUpper = "V274" Then
                PrevV = True
            End If
        End If
        RS = Nothing

        If PrevV = False And NowV = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns 10 when there is no previous table and 3 when the previous ll_g2_b and ll_g2_c are
    ''' both below 1. Returns 1 when at least one score fell and neither rose, and 2 when none fell
    ''' or one fell while another rose. For example, previous 3 and 2 then 2 and 2 gives 1; previous
    ''' 3 and 1 then 2 and 2 gives 2. Only Rows(0) is read, so PrevdT must hold a row.
    ''' </summary>
    Private Function Pain_Geaseon_Check(ByVal dRR As DataRow, ByVal PrevdT As DataTable) As Integer
        '통증감소 개선율

        If PrevdT Is Nothing Then
            Pain_Geaseon_Check = 10
            Exit Function
        End If

        ' With Option Strict Off these comparisons are late-bound on the raw column values.
        If PrevdT.Rows(0).Item("ll_g2_b") >= 1 Or PrevdT.Rows(0).Item("ll_g2_c") >= 1 Then
            '통증점수가 있는 환자
            If ((PrevdT.Rows(0).Item("ll_g2_b") > dRR.Item("ll_g2_b")) Or (PrevdT.Rows(0).Item("ll_g2_c") > dRR.Item("ll_g2_c"))) And ((PrevdT.Rows(0).Item("ll_g2_b") < dRR.Item("ll_g2_b")) Or (PrevdT.Rows(0).Item("ll_g2_c") < dRR.Item("ll_g2_c"))) Then
                '강화가 오히려있는가?
                Pain_Geaseon_Check = 2
            ElseIf (PrevdT.Rows(0).Item("ll_g2_b") > dRR.Item("ll_g2_b")) Or (PrevdT.Rows(0).Item("ll_g2_c") > dRR.Item("ll_g2_c")) Then
                Pain_Geaseon_Check = 1
            Else
                '통증감소가 없는경우
                Pain_Geaseon_Check = 2
            End If
        Else
            '통증없음(개선대상아님)
            Pain_Geaseon_Check = 3
        End If

    End Function

    ''' <summary>
    ''' When a chart is loaded, finds the current record by chart, admission date and ll_symd,
    ''' skipping status1 'D'. If its ll_status2 is 'R', it is set to 'OK'. The SELECT only checks
    ''' that a match exists; the UPDATE repeats the same filter, so every matching row changes.
    ''' </summary>
    Private Sub frmLPMain3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim SQL As String = ""
        Dim DT As DataTable
        Dim flag As Boolean = False

        If Not (_ocsChart = "") Then
            SQL = " SELECT * FROM LPILIST "
            SQL = SQL & " WHERE ll_chart = '" & MySqlHelper.EscapeString(_ocsChart & "") & "' "
            SQL = SQL & " AND ll_ibymd = '" & MySqlHelper.EscapeString(OcsAdmitDate & "") & "' "
            SQL = SQL & " AND ll_symd = '" & MySqlHelper.EscapeString(_ocsSymd & "") & "' "
            SQL = SQL & " AND ll_status1 <> 'D' "
            SQL = SQL & " AND ll_status2  ='R' "
            DT = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

            If DT.Rows.Count > 0 Then
                SQL = " UPDATE LPILIST SET ll_status2 = 'OK' "
                SQL = SQL & " WHERE ll_chart = '" & MySqlHelper.EscapeString(_ocsChart & "") & "' "
                SQL = SQL & " AND ll_ibymd = '" & MySqlHelper.EscapeString(OcsAdmitDate & "") & "' "
                SQL = SQL & " AND ll_symd = '" & MySqlHelper.EscapeString(_ocsSymd & "") & "' "
                SQL = SQL & " AND ll_status1 <> 'D' "
                SQL = SQL & " AND ll_status2  ='R' "
                My_EXECUTE(LocalDbConnection, SQL, Setup.OcsDatabaseName)
            End If
            DT = Nothing
        End If
    End Sub

End Class
