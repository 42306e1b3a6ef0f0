Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Rebuilds LPIRESULT for one month when Gubun is "2", otherwise for one chart and date. It
    ''' returns MMSE and HbA1C warning lines, or an empty string when no such rule wrote a row.
    ''' </summary>
    Function AnalysisData_Insert(ByVal Gubun As String, Optional ByVal Chart As String = "", Optional ByVal Symd As String = "") As String
        Dim SQL As String = ""
        Dim strExc As String = ""

        Dim fg As String = ""
        Dim ft As String = ""
        Dim chn As String = ""

        Dim dT As DataTable
        Dim dT2 As DataTable

        Dim RtnInfo As String = ""

        Dim YY As String = ""
        Dim IX1 As String = ""

        Dim TotList As Integer = 0

        Dim JinCnt As Integer = 0

        Dim xOkCheck As Boolean = True

        Dim Aix(3) As Integer

        SQL = "SELECT count(*) as cnt FROM LPBASE "
        SQL += " WHERE lb_visible = '0' "
        dT = My_SELECT(LocalDbConnection, SQL, Setup.OCSDBNm)
        ' TotList is only used for the progress text.
        If dT.Rows.Count > 0 Then TotList = CInt(dT.Rows(0)("cnt"))
        dT = Nothing

        SQL = "SELECT * FROM LPBASE "
        SQL += " WHERE lb_visible = '0' "
        SQL += " ORDER BY lb_index, lb_index2 "
        dT = My_SELECT(LocalDbConnection, SQL, Setup.OCSDBNm)
        If dT.Rows.Count > 0 Then
            ' Old results in the same scope are removed once, before any rule runs, so only this
            ' run's rows remain.
            strExc = " DELETE FROM LPIRESULT "
            If Gubun = "2" Then
                ' The first six characters of Symd form the month prefix, so "yyyymmdd" matches
                ' "yyyymm%".
                strExc += " WHERE lr_symd LIKE '" & SqlText(Microsoft.VisualBasic.Left(Symd, 6)) & "%' "
            Else
                If Chart <> "" Then strExc += " WHERE lr_chart = '" & SqlText(Chart) & "' "
                ' The date filter is joined with AND, so it expects the chart condition before it.
                If Symd <> "" Then strExc += " AND lr_symd = '" & SqlText(Symd) & "' "
            End If
            My_EXECUTE(LocalDbConnection, strExc, Setup.OCSDBNm)

            For Each dR As DataRow In dT.Rows
                System.Windows.Forms.Application.DoEvents()
                JinCnt += 1
                lblInfo3.Text = "장기요양 환자평가표 분석 2단계 진행 중...... " & JinCnt & " / " & TotList

                YY = dR("lb_index")
                IX1 = dR("lb_index2")

                strExc = "SELECT * FROM LPILIST "
                If Gubun = "2" Then
                    strExc += " WHERE ll_symd LIKE '" & SqlText(Microsoft.VisualBasic.Left(Symd, 6)) & "%' "
                Else
                    If Chart <> "" Then strExc += " WHERE ll_chart  = '" & SqlText(Chart) & "' "
                    If Symd <> "" Then strExc += " AND ll_symd = '" & SqlText(Symd) & "' "
                End If

                strExc += " AND ll_status1 <> 'D' "

                If dR("lb_sql") <> "" Then
                    ' The rule's own condition is wrapped in parentheses so any OR inside it stays
                    ' within this rule.
                    strExc += " AND (" & dR("lb_sql") & " )"
                End If
                Select Case YY
                    Case "3"
                        ' MID is 1-based here, so this compares the second character of ll_sucode.
                        strExc += " AND mid(ll_sucode,2,1) > 2 "

                    Case "4"
                        strExc += " AND mid(ll_sucode,2,1)  > 3"
                End Select
                If chkAnaly.Checked Then
                    strExc += " AND ll_status2 = 'OK' "
                Else
                    strExc += " AND ll_status2 = 'R' "
                End If

                dT2 = My_SELECT(LocalDbConnection, strExc, Setup.OCSDBNm)
                If dT2.Rows.Count > 0 Then
                    For Each dR2 As DataRow In dT2.Rows
                        Dim dTLP As DataTable = PrevLtcdrgSeek(dR2("ll_chart"), dR2("ll_ibymd"), dR2("ll_symd"))

                        ' Only rules "1" and "2" can reject a row; all other rules accept every
                        ' row.
                        If YY = "1" Then
                            xOkCheck = PrevYokchangCount(dR2, Aix)

                        ElseIf YY = "2" Then
                            xOkCheck = PrevWeightCheck(dR2, dTLP, fg, ft, chn)
                        Else
                            xOkCheck = True
                        End If

                        If xOkCheck = True Then
                            ConvRecodeClear()
                            ConvR.Chart = dR2("ll_chart").ToString()
                            ConvR.Suname = dR2("ll_suname").ToString()
                            ConvR.Symd = dR2("ll_symd").ToString()
                            ConvR.AdmitDate = dR2("ll_ibymd").ToString()

                            AnalysisValueConv(YY, IX1, dR2, dTLP, Microsoft.VisualBasic.Left(Symd, 6))

                            ' For rule "C" with an index below 8, the row is stored under index
                            ' "00". The sixth column still takes the rule's own lb_index2.
                            If YY = "C" And Val(IX1) < 8 Then IX1 = "00"
                            With ConvR
                                If .InsOk Then
                                    SQL = " REPLACE INTO LPIRESULT "
                                    SQL += " VALUES ( '" & SqlText(.Chart) & "', '" & SqlText(.AdmitDate) & "', '" & SqlText(.Symd) & "', '" & YY & "', '" & IX1 & "', '" & dR("lb_index2") & "', '" & SqlText(.Suname) & "', "
                                    SQL += " '" & SqlText(.Col1) & "', '" & SqlText(.Col2) & "', '" & SqlText(.Col3) & "', '" & SqlText(.Col4) & "', '" & SqlText(.Col5) & "', '" & SqlText(.Col6) & "', '" & SqlText(.Col7) & "',  '" & SqlText(.Col8) & "', "
                                    SQL += " '" & SqlText(.Col9) & "', '" & SqlText(.Col10) & "', '" & SqlText(.Col11) & "', '" & SqlText(.Col12) & "', '" & SqlText(.Col13) & "', '" & SqlText(.Col14) & "', '" & SqlText(.Col15) & "' )  "
                                    My_EXECUTE(LocalDbConnection, SQL, Setup.OCSDBNm)

                                    ' The MMSE message replaces RtnInfo while HbA1C lines are
                                    ' appended. Rules run in lb_index, lb_index2 order, so "04"
                                    ' rows come before "05" rows.
                                    If YY = "99" And IX1 = "04" Then
                                        RtnInfo = "MMSE검사 일자를 체크 하세요!"

                                    ElseIf YY = "99" And IX1 = "05" Then
                                        If RtnInfo <> "" Then
                                            RtnInfo += vbCrLf & "HbA1C 검사 일자를 체크 하세요!"
                                        Else
                                            RtnInfo = "HbA1C 검사 일자를 체크 하세요!"
                                        End If
                                    End If
                                End If
                            End With

                            ' This restores IX1 from the rule after each row, so the next patient
                            ' row does not start from "00".
                            If YY = "C" And Val(IX1) < 9 Then IX1 = dR("lb_index2")
                        End If
                    Next
                End If
                dT2 = Nothing
                lblInfo3.Refresh()
            Next
        End If
        dT = Nothing

        Return RtnInfo
    End Function

    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' Returns an empty string for Nothing. Otherwise it escapes the value for use inside
        ' single-quoted SQL literals.
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Private Sub AnalysisValueConv2(Ix1 As String, Ix2 As String, dRR As DataRow, Ym As String)
    End Sub

    Private Sub AnalysisValueConv3(Ix1 As String, Ix2 As String, dRR As DataRow, Ym As String)
    End Sub

End Class
