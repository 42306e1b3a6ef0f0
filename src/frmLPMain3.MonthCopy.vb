' Copies one month of assessment rows from the OCS database into the local LPILIST table and
' drives the follow-up inserts for each copied row. Ixnenex_Send counts the month's ltcdrglist
' rows, then either runs the month-wide analysis inserts alone or clears the month through
' DeleteDATA and walks the rows in order. Before each row, LongpatientRecordClear resets the
' shared ListR record and LongpatientRecordSet refills it, so the insert sees only that row's
' values. SqlStr escapes each quoted string value in the SQL built here.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Copies one month of assessment rows, optionally for one chart, into LPILIST and runs the
    ''' follow-up inserts for each copied row. It returns False only when the count query finds
    ''' no rows for the month.
    ''' </summary>
    Private Function Ixnenex_Send(ByVal Ym As String, Optional ByVal Chart As String = "") As Boolean
        ' SQL is the read text sent to OcsDbConnection; iSQL is the write text sent to
        ' LocalDbConnection.
        Dim SQL As String = ""
        Dim iSQL As String = ""
        Dim dt As DataTable = Nothing
        ' RecCnt holds the month's total from the count query; RecCnt2 counts the rows handled so
        ' far, skipped rows included.
        Dim RecCnt As Double = 0
        Dim RecCnt2 As Double = 0
        Dim PRCnt As Integer = 0

        ' The result stays True on every path except the empty count, including the analysis-only
        ' branch and a second SELECT that returns nothing.
        Ixnenex_Send = True

        ' rtnVal keeps the message from the most recent AnalysisData_Insert call and is shown once
        ' at the end.
        Dim rtnVal As String = ""

        ' Only the first six characters of Ym are used, so a yyyyMMdd value becomes the prefix
        ' yyyyMM% and LIKE matches every start date in that month; an empty Chart means all
        ' charts.
        SQL = "SELECT count(*) as cnt FROM ltcdrglist "
        SQL = SQL + " WHERE ldl_startymd like  '" + SqlStr(Strings.Left(Ym, 6)) + "%' "
        If Chart <> "" Then SQL = SQL + " AND ldl_chart = '" + SqlStr(Chart) + "' "

        dt = My_SELECT(OcsDbConnection, SQL, Setup.OcsDatabaseName)

        ' OrElse stops before Rows(0) is read when the table is empty, so both an empty result and
        ' a count of 0 take the same exit.
        If dt.Rows.Count = 0 OrElse CDbl(dt.Rows(0).Item("cnt")) = 0 Then
            dt = Nothing
            MsgBox("해당월의 평가표가 존재하지 않습니다.")
            Ixnenex_Send = False
            Exit Function
        End If

        ' RecCnt becomes the progress bar's maximum and the divisor for the percentage.
        RecCnt = CDbl(dt.Rows(0).Item("cnt"))

        pnlIng.Visible = True
        pnlJogun.Visible = False

        ' In analysis mode nothing is deleted or copied; the two inserts run once for the whole
        ' month with an empty chart, and the function leaves with its True result.
        If chkAnaly.Checked = True Then
            bar.Visible = True
            bar.IsRunning = True
            GoodData_Insert(2, "", Strings.Left(Ym, 6))
            rtnVal = AnalysisData_Insert(2, "", Strings.Left(Ym, 6))
            If rtnVal <> "" Then lblinfo.Text = rtnVal
            Exit Function
        End If

        ' OCSDecryptSql adds the decrypted resident number as the extra column ldljumin, which
        ' LongpatientRecordSet reads.
        SQL = "SELECT *, " + OCSDecryptSql("ldl_jumin", "ldljumin") + " FROM ltcdrglist "
        SQL = SQL + " WHERE ldl_startymd like  '" + SqlStr(Strings.Left(Ym, 6)) + "%' "
        If Chart <> "" Then SQL = SQL + " AND ldl_chart = '" + SqlStr(Chart) + "' "
        ' Rows are grouped by chart and, within a chart, taken by ldl_dc descending, so the
        ' per-row REPLACE and DeleteList calls for one chart run in that order.
        SQL = SQL + " ORDER BY ldl_chart, ldl_dc DESC "

        dt = My_SELECT(OcsDbConnection, SQL, Setup.OcsDatabaseName)

        If dt.Rows.Count > 0 Then

            bar.Visible = True
            bar.Maximum = RecCnt
            bar.IsRunning = True

            ' The month is cleared only after the SELECT has found rows to copy, so an empty read
            ' leaves the local tables untouched.
            DeleteDATA(Ym, Chart)

            For Each dr As DataRow In dt.Rows

                ' DoEvents lets the form repaint the label and bar between rows of this long loop.
                Application.DoEvents()

                RecCnt2 += 1

                lblInfo1.Text = "melnono 장기요양 점검표 데이터 전송 중......." + CStr(RecCnt2) + " / " + CStr(RecCnt)

                ' Clearing first matters because LongpatientRecordSet skips null columns; without
                ' it a null column would keep the previous row's value.
                LongpatientRecordClear()
                LongpatientRecordSet(dr)

                ' A null column concatenated with "" becomes "", so it counts as neither "1" nor
                ' "07"/"08". For example, ldl_dc null with ldl_yuhyung "05" is copied, while
                ' ldl_yuhyung "07" goes to DeleteList.
                If Trim(CStr(dr("ldl_dc") & "")) <> "1" And
                        Trim(CStr(dr("ldl_yuhyung") & "")) <> "07" And
                        Trim(CStr(dr("ldl_yuhyung") & "")) <> "08" Then

                    With ListR

                        ' REPLACE INTO with a bare VALUES list is positional: the order of the
                        ' values below must match LPILIST's column order exactly, so adding a
                        ' field means inserting it at the matching position.
                        iSQL = " REPLACE INTO "
                        iSQL = iSQL + " LPILIST  VALUES ("

                        ' Text fields go inside quotes through SqlStr, while Jumin is passed
                        ' through EncryptSql as an SQL expression without surrounding quotes.
                        iSQL = iSQL + " '" + SqlStr(.Chart) + "',  '" + SqlStr(.AdmitDate) + "',  '" + SqlStr(.Symd) + "', '" + SqlStr(.WrittenDate) + "', "
                        iSQL = iSQL + " '" + SqlStr(.CareInsuranceCode) + "',  '" + SqlStr(.Suname) + "',  " + EncryptSql(.Jumin) + ", '" + SqlStr(.Sex) + "', '" + SqlStr(.Age) + "', "

                        ' Numeric fields are written through CStr without quotes, so they rely on
                        ' the cleared defaults of 0 to stay valid literals.
                        iSQL = iSQL + " '" + SqlStr(.Gubun) + "',  '" + SqlStr(.Stay) + "',  '" + SqlStr(.Career) + "', " + CStr(.bphigh) + ", " + CStr(.bplow) + ", "

                        iSQL = iSQL + " " + CStr(.ItemB1) + ",  '" + SqlStr(.ItemB2) + "',  '" + SqlStr(.ItemC1) + "', '" + SqlStr(.ItemC2) + "', '" + SqlStr(.ItemC3) + "', "
                        iSQL = iSQL + " '" + SqlStr(.ItemC4) + "',  '" + SqlStr(.ItemC5A) + "',  '" + SqlStr(.ItemC5B) + "', '" + SqlStr(.ItemC5C) + "', '" + SqlStr(.ItemC5D) + "', "
                        iSQL = iSQL + " '" + SqlStr(.ItemC5E) + "',  '" + SqlStr(.ItemC5F) + "',  '" + SqlStr(.ItemC5G) + "', '" + SqlStr(.ItemC5H) + "', '" + SqlStr(.ItemC5I) + "', "
                        iSQL = iSQL + " '" + SqlStr(.ItemC5J) + "',  '" + SqlStr(.ItemC5K) + "',  '" + SqlStr(.ItemC5L) + "', '" + SqlStr(.ItemC5M) + "', '" + SqlStr(.ItemC5N) + "', "
                        iSQL = iSQL + " '" + SqlStr(.ItemC6A) + "',  " + CStr(.ItemC6B1) + ", '" + SqlStr(.ItemC6B2) + "', " + CStr(.ItemD1) + ", " + CStr(.ItemD2) + ", "

                        iSQL = iSQL + " " + CStr(.ItemD3) + ",  " + CStr(.ItemD4) + ",  " + CStr(.ItemD5) + ", " + CStr(.ItemD6) + ", " + CStr(.ItemD7) + ", "
                        iSQL = iSQL + " " + CStr(.ItemD8) + ",  " + CStr(.ItemD9) + ",  " + CStr(.ItemD10) + ", " + CStr(.ItemD11) + ", " + CStr(.ItemD12A) + ", "
                        iSQL = iSQL + " " + CStr(.ItemD12B) + ",  " + CStr(.ItemD12C) + ",  " + CStr(.ItemE1) + ", " + CStr(.ItemE2) + ", " + CStr(.ItemE3A) + ", "
                        iSQL = iSQL + " " + CStr(.ItemE3B) + ",  " + CStr(.ItemE3C) + ",  " + CStr(.ItemE3D) + ", " + CStr(.ItemE3E) + ", " + CStr(.ItemE3F) + ", "
                        iSQL = iSQL + " " + CStr(.ItemE3G) + ",  " + CStr(.ItemE3H) + ",  " + CStr(.ItemF1A) + ", '" + SqlStr(.ItemF1A1A) + "', " + CStr(.ItemF1A1B1) + ", "
                        iSQL = iSQL + " " + CStr(.ItemF1A1B2) + ",  '" + SqlStr(.ItemF1A2A) + "',  " + CStr(.ItemF1A2B1) + ", '" + SqlStr(.ItemF1A2B2) + "', " + CStr(.ItemF1B) + ", "
                        iSQL = iSQL + " " + CStr(.ItemF1C) + ", " + CStr(.ItemF1D) + ",  " + CStr(.ItemF1E) + ", " + CStr(.ItemF1F) + ", " + CStr(.ItemF1G) + ", "
                        iSQL = iSQL + " " + CStr(.ItemF1H) + ",  " + CStr(.ItemF1I) + ",  " + CStr(.ItemF1J) + ", " + CStr(.ItemF1K) + ", " + CStr(.ItemF1L) + ", "
                        iSQL = iSQL + " " + CStr(.ItemF1M) + ",  " + CStr(.ItemF1N) + ",  " + CStr(.ItemF1O) + ", " + CStr(.ItemF1P) + ", " + CStr(.ItemF1Q) + ", "
                        iSQL = iSQL + " " + CStr(.ItemF1R) + ",  " + CStr(.ItemF1S) + ",  " + CStr(.ItemF1T) + ", " + CStr(.ItemF1U) + ", " + CStr(.ItemF1V) + ", "
                        iSQL = iSQL + " " + CStr(.ItemF1W) + ",  " + CStr(.ItemF2A) + ",  " + CStr(.ItemF2B) + ",  " + CStr(.ItemF2C) + ",  " + CStr(.ItemF2D) + ",  "
                        iSQL = iSQL + " " + CStr(.ItemF2E) + ",  " + CStr(.ItemF2F) + ",  " + CStr(.ItemF2G) + ",  " + CStr(.ItemF2H) + ",  " + CStr(.ItemG1A) + ", "
                        iSQL = iSQL + " " + CStr(.ItemG1B) + ",  " + CStr(.ItemG1C) + ",  " + CStr(.ItemG1D) + ",  " + CStr(.ItemG1E) + ",  " + CStr(.ItemG2A) + ", "
                        iSQL = iSQL + " " + CStr(.ItemG2B) + ",  " + CStr(.ItemG2C) + ",  " + CStr(.ItemG3A) + ",  " + CStr(.ItemG3B) + ",  " + CStr(.ItemG4) + ", "
                        iSQL = iSQL + " " + CStr(.ItemH1) + ",  " + CStr(.ItemH21A) + ",  " + CStr(.ItemH21B1) + ",  '" + SqlStr(.ItemH21B2) + "',  " + CStr(.ItemH22) + ", "
                        iSQL = iSQL + " " + CStr(.ItemH3A) + ",  " + CStr(.ItemH3B) + ",  '" + SqlStr(.ItemH4A) + "', '" + SqlStr(.ItemH4B) + "', '" + SqlStr(.ItemI1A1) + "', "
                        iSQL = iSQL + " '" + SqlStr(.ItemI1A2) + "',  '" + SqlStr(.ItemI1A3) + "',  '" + SqlStr(.ItemI1A4) + "', '" + SqlStr(.ItemI1B1) + "', '" + SqlStr(.ItemI1B2) + "', "
                        iSQL = iSQL + " '" + SqlStr(.ItemI1B3) + "',  '" + SqlStr(.ItemI1B4) + "',  " + CStr(.ItemI2A) + ",  '" + SqlStr(.ItemI2B) + "',  " + CStr(.ItemI3) + ", "
                        iSQL = iSQL + " " + CStr(.ItemI4A) + ",  " + CStr(.ItemI4B) + ",  " + CStr(.ItemI4B1) + ",  " + CStr(.ItemI4B2) + ",  " + CStr(.ItemI4C) + ", "
                        iSQL = iSQL + " " + CStr(.ItemI4D) + ",  " + CStr(.ItemI4E) + ",  " + CStr(.ItemI5A) + ",  " + CStr(.ItemI5B) + ",  " + CStr(.ItemI5C) + ", "
                        iSQL = iSQL + " " + CStr(.ItemI5D) + ",  " + CStr(.ItemI5D1) + ",  " + CStr(.ItemI5D2) + ",  " + CStr(.ItemI5E) + ",  " + CStr(.ItemI5E1) + ", "
                        iSQL = iSQL + " " + CStr(.ItemI5E2) + ",  " + CStr(.ItemI5F) + ",  " + CStr(.ItemI5G) + ",  " + CStr(.ItemJ1) + ",  " + CStr(.ItemK1A) + ", "
                        iSQL = iSQL + " " + CStr(.ItemK1B) + ",  " + CStr(.ItemK1C) + ",  " + CStr(.ItemK1D) + ",  " + CStr(.ItemK1E) + ",  " + CStr(.ItemK1F) + ", "
                        iSQL = iSQL + " " + CStr(.ItemK1G) + ",  " + CStr(.ItemK1H) + ",  " + CStr(.ItemK1I) + ", " + CStr(.ItemK1J) + ", " + CStr(.ItemK1K) + ", "
                        ' The trailing 'I' and 'R' are ll_status1 and ll_status2, the pair that
                        ' the UPDATE below looks for.
                        iSQL = iSQL + " " + CStr(.ItemK1L) + ",  " + CStr(.ItemK2) + ", '" + SqlStr(.Sucode) + "',  " + CStr(.Adl2) + ", 'I', 'R'  ) "

                    End With

                    ' Reads come from OcsDbConnection but every write here goes to
                    ' LocalDbConnection.
                    My_EXECUTE(LocalDbConnection, iSQL, Setup.OcsDatabaseName)

                    Dim uSQL As String = ""
                    ' The follow-up inserts run per chart and start date; DeleteDATA has already
                    ' cleared the month's LPIGOOD2, LPISTATS and LPISK2 rows.
                    Call skData_insert(ListR.Chart, ListR.Symd)
                    Call GoodData_Insert("1", ListR.Chart, ListR.Symd)
                    rtnVal = AnalysisData_Insert("1", ListR.Chart, ListR.Symd)
                    ' Only after all three follow-ups return is the row moved from R to OK; if one
                    ' of them throws, the loop stops and that row keeps ll_status2 'R'.
                    uSQL = " UPDATE LPILIST SET ll_status2 = 'OK' "
                    uSQL = uSQL + " WHERE ll_chart = '" + SqlStr(ListR.Chart) + "' "
                    uSQL = uSQL + " AND ll_symd = '" + SqlStr(ListR.Symd) + "' "
                    uSQL = uSQL + " AND ll_status1 = 'I' "
                    uSQL = uSQL + " AND ll_status2 = 'R' "

                    My_EXECUTE(LocalDbConnection, uSQL, Setup.OcsDatabaseName)
                Else

                    ' Rows with ldl_dc "1" or type "07"/"08" are not copied; only their chart,
                    ' admission date and start date go to DeleteList, and they get no follow-up
                    ' inserts or OK mark.
                    DeleteList(ListR.Chart, ListR.AdmitDate, ListR.Symd)

                End If

                lblInfo1.Refresh()

                ' The bar advances for skipped rows too, so it reaches RecCnt when every counted
                ' row has been handled.
                bar.Value += 1
                ' The Double quotient is rounded into the Integer with banker's rounding: 1 of 8
                ' rows gives 12.5, shown as 12%, and 2 of 3 gives 66.67, shown as 67%.
                PRCnt = RecCnt2 / RecCnt * 100

                bar.ProgressText = CStr(PRCnt) + "%"

            Next

            ' lblInfo22 is cleared, while lblInfo1 keeps the last progress text.
            lblInfo22.Text = ""

            bar.Visible = False

            bar.IsRunning = False

        End If

        dt = Nothing

        ' Skipped rows do not reset rtnVal, so this shows the message from the last copied row.
        If rtnVal <> "" Then lblinfo.Text = rtnVal

    End Function
    ''' <summary>
    ''' 해당월 데이터 삭제
    ''' </summary>
    ''' <param name="Ym">해당월</param>
    ''' <param name="Chart">선택적 파라메터 기본값 ""</param>
    Private Sub DeleteDATA(ByVal Ym As String, Optional ByVal Chart As String = "")
        ' Each delete uses the same six-character month prefix and optional chart filter as
        ' Ixnenex_Send, so it removes exactly the scope that will be rewritten.
        Dim dSQL As String = ""

        dSQL = "DELETE FROM LPILIST WHERE ll_symd like '" + SqlStr(Strings.Left(Ym, 6)) + "%' "
        ' LPILIST rows with ll_status1 'U' survive the clear; the other three tables lose every
        ' row of the month.
        dSQL += " AND ll_status1 <>  'U' "
        If Chart <> "" Then dSQL = dSQL + " AND ll_chart = '" + SqlStr(Chart) + "' "
        ' Each DELETE has its own Try, so a failure shows a message for that table and the
        ' remaining tables are still cleared.
        Try
            My_EXECUTE(LocalDbConnection, dSQL, Setup.OcsDatabaseName)
        Catch ex As Exception
            MsgBox("LPILIST DELETE=" + ex.Message)
        End Try

        dSQL = "DELETE FROM LPIGOOD2 WHERE lg_symd like '" + SqlStr(Strings.Left(Ym, 6)) + "%' "
        If Chart <> "" Then dSQL = dSQL + " AND lg_chart = '" + SqlStr(Chart) + "' "
        Try
            My_EXECUTE(LocalDbConnection, dSQL, Setup.OcsDatabaseName)
        Catch ex As Exception
            MsgBox("LPIGOOD2 DELETE=" + ex.Message)
        End Try

        dSQL = "DELETE FROM LPISTATS WHERE ls_symd like '" + SqlStr(Strings.Left(Ym, 6)) + "%' "
        If Chart <> "" Then dSQL = dSQL + " AND ls_chart = '" + SqlStr(Chart) + "' "
        Try
            My_EXECUTE(LocalDbConnection, dSQL, Setup.OcsDatabaseName)
        Catch ex As Exception
            MsgBox("LPISTATS DELETE=" + ex.Message)
        End Try

        dSQL = "DELETE FROM LPISK2 WHERE lk_symd like '" + SqlStr(Strings.Left(Ym, 6)) + "%' "
        If Chart <> "" Then dSQL = dSQL + " AND lk_chart = '" + SqlStr(Chart) + "' "
        Try
            My_EXECUTE(LocalDbConnection, dSQL, Setup.OcsDatabaseName)
        Catch ex As Exception
            MsgBox("LPISK2 DELETE=" + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' 장기요양기록 변수들 클리어
    ''' </summary>
    Private Sub LongpatientRecordClear()
        ' Text items reset to "0" or "", and numeric items to 0, so a column left unset still
        ' gives a valid value in the REPLACE VALUES list.
        With ListR
            .Chart = ""
            .AdmitDate = ""
            .Symd = ""
            .WrittenDate = ""
            .CareInsuranceCode = ""
            .Suname = ""
            .Jumin = ""
            .Sex = ""
            .Age = ""
            .Gubun = ""
            .Stay = ""
            .Career = ""
            .bphigh = 0
            .bplow = 0
            .ItemB1 = 0
            ' Some text items default to "0" and others, such as ItemC6B2, to "", and that text is
            ' written to LPILIST when the column is not filled.
            .ItemB2 = "0"
            .ItemC1 = "0"
            .ItemC2 = "0"
            .ItemC3 = "0"
            .ItemC4 = "0"
            .ItemC5A = "0"
            .ItemC5B = "0"
            .ItemC5C = "0"
            .ItemC5D = "0"
            .ItemC5E = "0"
            .ItemC5F = "0"
            .ItemC5G = "0"
            .ItemC5H = "0"
            .ItemC5I = "0"
            .ItemC5J = "0"
            .ItemC5K = "0"
            .ItemC5L = "0"
            .ItemC5M = "0"
            .ItemC5N = "0"
            .ItemC6A = "0"
            .ItemC6B1 = 0
            .ItemC6B2 = ""
            .ItemD1 = 0
            .ItemD2 = 0
            .ItemD3 = 0
            .ItemD4 = 0
            .ItemD5 = 0
            .ItemD6 = 0
            .ItemD7 = 0
            .ItemD8 = 0
            .ItemD9 = 0
            .ItemD10 = 0
            .ItemD11 = 0
            .ItemD12A = 0
            .ItemD12B = 0
            .ItemD12C = 0
            .ItemE1 = 0
            .ItemE2 = 0
            .ItemE3A = 0
            .ItemE3B = 0
            .ItemE3C = 0
            .ItemE3D = 0
            .ItemE3E = 0
            .ItemE3F = 0
            .ItemE3G = 0
            .ItemE3H = 0
            .ItemF1A = 0
            .ItemF1A1A = "0"
            .ItemF1A1B1 = 0
            .ItemF1A1B2 = 0
            .ItemF1A2A = ""
            .ItemF1A2B1 = 0
            .ItemF1A2B2 = ""
            .ItemF1B = 0
            .ItemF1C = 0
            .ItemF1D = 0
            .ItemF1E = 0
            .ItemF1F = 0
            .ItemF1G = 0
            .ItemF1H = 0
            .ItemF1I = 0
            .ItemF1J = 0
            .ItemF1K = 0
            .ItemF1L = 0
            .ItemF1M = 0
            .ItemF1N = 0
            .ItemF1O = 0
            .ItemF1P = 0
            .ItemF1Q = 0
            .ItemF1R = 0
            .ItemF1S = 0
            .ItemF1T = 0
            .ItemF1U = 0
            .ItemF1V = 0
            .ItemF1W = 0
            .ItemF2A = 0
            .ItemF2B = 0
            .ItemF2C = 0
            .ItemF2D = 0
            .ItemF2E = 0
            .ItemF2F = 0
            .ItemF2G = 0
            .ItemF2H = 0
            .ItemG1A = 0
            .ItemG1B = 0
            .ItemG1C = 0
            .ItemG1D = 0
            .ItemG1E = 0
            .ItemG2A = 0
            .ItemG2B = 0
            .ItemG2C = 0
            .ItemG3A = 0
            .ItemG3B = 0
            .ItemG4 = 0
            .ItemH1 = 0
            .ItemH21A = 0
            .ItemH21B1 = 0
            .ItemH21B2 = ""
            .ItemH22 = 0
            .ItemH3A = 0
            .ItemH3B = 0
            .ItemH4A = "0"
            .ItemH4B = "0"
            .ItemI1A1 = "0"
            .ItemI1A2 = "0"
            .ItemI1A3 = "0"
            .ItemI1A4 = "0"
            .ItemI1B1 = "0"
            .ItemI1B2 = "0"
            .ItemI1B3 = "0"
            .ItemI1B4 = "0"
            .ItemI2A = 0
            .ItemI2B = ""
            .ItemI3 = 0
            .ItemI4A = 0
            .ItemI4B = 0
            .ItemI4B1 = 0
            .ItemI4B2 = 0
            .ItemI4C = 0
            .ItemI4D = 0
            .ItemI4E = 0
            .ItemI5A = 0
            .ItemI5B = 0
            .ItemI5C = 0
            .ItemI5D = 0
            .ItemI5D1 = 0
            .ItemI5D2 = 0
            .ItemI5E = 0
            .ItemI5E1 = 0
            .ItemI5E2 = 0
            .ItemI5F = 0
            .ItemI5G = 0
            .ItemJ1 = 0
            .ItemK1A = 0
            .ItemK1B = 0
            .ItemK1C = 0
            .ItemK1D = 0
            .ItemK1E = 0
            .ItemK1F = 0
            .ItemK1G = 0
            .ItemK1H = 0
            .ItemK1I = 0
            .ItemK1J = 0
            .ItemK1K = 0
            .ItemK1L = 0
            .ItemK2 = 0
            .Sucode = ""
            ' Adl2 is always recomputed by LongpatientRecordSet, so this 0 only matters between
            ' the two calls.
            .Adl2 = 0
        End With

    End Sub

    ''' <summary>
    ''' Fills ListR from one ltcdrglist row, the mirror of LongpatientRecordClear: every field that
    ''' the REPLACE INTO LPILIST in Ixnenex_Send writes. A null column leaves the cleared value.
    ''' </summary>
    Private Sub LongpatientRecordSet(ByVal dr As DataRow)
        ' The Item fields come from ListRecordItemsSet using the ldl_ column prefix; this must run
        ' first because the Adl2 line below reads ItemD5, ItemD6, ItemD8 and ItemD10.
        ListRecordItemsSet(ListR, dr, "ldl_")
        With ListR
            ' The IsDBNull test keeps the cleared "" for a null column, and the Trim of value & ""
            ' removes padding from stored text.
            If Not IsDBNull(dr("ldl_chart")) Then .Chart = Trim(dr("ldl_chart") & "")
            If Not IsDBNull(dr("ldl_ibymd")) Then .AdmitDate = Trim(dr("ldl_ibymd") & "")
            If Not IsDBNull(dr("ldl_startymd")) Then .Symd = Trim(dr("ldl_startymd") & "")
            If Not IsDBNull(dr("ldl_wymd")) Then .WrittenDate = Trim(dr("ldl_wymd") & "")
            If Not IsDBNull(dr("ldl_yoyangkiho")) Then .CareInsuranceCode = Trim(dr("ldl_yoyangkiho") & "")
            If Not IsDBNull(dr("ldl_suname")) Then .Suname = Trim(dr("ldl_suname") & "")
            ' The SELECT adds ldljumin through OCSDecryptSql: already plain text where the database
            ' decrypts (mode Y), still encrypted in mode H, which OCSdecryptValue undoes.
            If Not IsDBNull(dr("ldljumin")) Then .Jumin = OCSdecryptValue(Trim(dr("ldljumin") & ""))
            If Not IsDBNull(dr("ldl_sex")) Then .Sex = Trim(dr("ldl_sex") & "")
            If Not IsDBNull(dr("ldl_nai")) Then .Age = Trim(dr("ldl_nai") & "")
            If Not IsDBNull(dr("ldl_gubun")) Then .Gubun = Trim(dr("ldl_gubun") & "")
            If Not IsDBNull(dr("ldl_stay")) Then .Stay = Trim(dr("ldl_stay") & "")
            If Not IsDBNull(dr("ldl_career")) Then .Career = Trim(dr("ldl_career") & "")
            ' Blood pressure values are assigned without conversion and rely on Option Strict Off
            ' to fit the field type.
            If Not IsDBNull(dr("ldl_bphigh")) Then .bphigh = dr("ldl_bphigh")
            If Not IsDBNull(dr("ldl_bplow")) Then .bplow = dr("ldl_bplow")
            ' ll_adl is the ADL score that frmDetail's Save computes from the same four items.
            .Adl2 = newADLGaesan(.ItemD5, .ItemD6, .ItemD8, .ItemD10)
        End With

    End Sub

    ''' <summary>
    ''' If turns Nothing into "" before escaping, so callers always get a string;
    ''' MySqlHelper.EscapeString escapes quotes and backslashes but adds no enclosing quotes, which
    ''' callers write around the result.
    ''' </summary>
    Private Shared Function SqlStr(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
