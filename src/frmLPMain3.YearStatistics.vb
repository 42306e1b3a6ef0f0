' Builds month-by-month indicator percentages from the lpigood2 table for the year in cmbYear, and
' lets the user drill from a percentage down to the patients behind it. btnGood_Click picks one of
' two row layouts: 14 rows, or 13 for 2019 or when chk2019 is ticked. GoodData_Year then runs a
' denominator query and, for each hit, a numerator query for every row and month, and writes
' num/den into column month+1. Double-clicking a cell reverses that mapping (column minus one is
' the month) and lists the denominator patients, coloured by whether they meet the numerator. Each
' layout's query builders and Detail sub share one row-index-to-column mapping, so a row added or
' reordered in one must be matched in all of them.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Opens frmDetail for the double-clicked sprList2 row, passing the chart, name, date and both
    ''' index parts read from columns 1 to 5. After the dialog closes it reruns the search to
    ''' refresh the list. If the refreshed list is empty it may update lpilist and then disposes
    ''' this form.
    ''' </summary>
    Private Sub sprList2_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList2.CellDoubleClick

        Dim SQL As String = ""
        Dim tIx1 As String = ""
        Dim tIx2 As String = ""
        Dim tChart As String = ""
        Dim tSuname As String = ""
        Dim tSymd As String = ""

        Dim fDetail As frmDetail

        ' Nothing happens when OcsMode is empty or ResultBtn is above 1, so the drill-down only
        ' works in those states.
        If OcsMode = "" Then Return

        If ResultBtn > 1 Then Return

        tChart = sprList2.ActiveSheet.GetText(e.Row, 3)
        tSuname = sprList2.ActiveSheet.GetText(e.Row, 4)
        ' The date cell is stored without separators, e.g. "2020-03-05" becomes "20200305".
        tSymd = Replace(sprList2.ActiveSheet.GetText(e.Row, 5), "-", "")

        tIx1 = sprList2.ActiveSheet.GetText(e.Row, 1)
        ' The second index is padded to two digits: "3" becomes "03". A blank cell gives Val 0 and
        ' so "00".
        tIx2 = Format(Val(sprList2.ActiveSheet.GetText(e.Row, 2)), "00")
        fDetail = New frmDetail
        With fDetail
            .LprIndex1 = tIx1
            .LprIndex2 = tIx2
            .proChart = tChart
            .proSymd = tSymd
            .proSuname = tSuname
            .TopMost = True
            ' ShowDialog is modal, so the refresh below runs only after the detail form is closed.
            .ShowDialog()
        End With
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        fDetail.Dispose()

        ' ResultBtn is forced to 1 before the search reruns, so the list is reloaded in that mode
        ' whatever state it was in before.
        ResultBtn = 1
        btnSearch_Click(btnSearch, e)

        ' An empty list after the refresh is taken to mean the work is done. When ChangOk is set,
        ' the matching lpilist record is marked with status1 'U' and status2 'S', matched by the
        ' OCS chart, start date and admit date.
        If sprList2.ActiveSheet.RowCount = 0 Then
            If ChangOk = True Then
                Dim dbComm As String = ""
                dbComm = " UPDATE lpilist SET "
                dbComm = dbComm & " ll_status1 = 'U',  "
                dbComm = dbComm & " ll_status2 = 'S'  "
                ' Each value is escaped with MySqlHelper.EscapeString before it is spliced into
                ' the quoted literal, so a quote inside the value cannot end the string early.
                dbComm = dbComm & " WHERE ll_chart = '" & MySqlHelper.EscapeString(_ocsChart) & "' "
                dbComm = dbComm & " AND ll_symd = '" & MySqlHelper.EscapeString(_ocsSymd) & "' "
                dbComm = dbComm & " AND ll_ibymd = '" & MySqlHelper.EscapeString(OcsAdmitDate) & "' "
                My_EXECUTE(LocalDbConnection, dbComm, Setup.OcsDatabaseName)
            End If
            ' This disposes the whole form, not just the list, so the form closes once its list is
            ' empty.
            Me.Dispose()
        End If

    End Sub

    Private Sub frmLPMain_SizeChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Chooses the layout for the yearly grid. Row indexes 0 to 12 use the 2019 queries; otherwise
    ''' row indexes 0 to 13 use the general ones.
    ''' </summary>
    Private Sub btnGood_Click(sender As Object, e As EventArgs) Handles btnGood.Click
        Dim tYear As String = ""
        tYear = cmbYear.Text

        ' Only the first four characters of the year text are compared, and ticking chk2019 forces
        ' the 2019 layout for any year.
        If Strings.Left(tYear, 4) = "2019" Or chk2019.CheckState = CheckState.Checked Then
            GoodData_Year(12, "2019")
        Else
            GoodData_Year(13, "")
        End If

    End Sub

    ''' <summary>
    ''' Fills sprGood.ActiveSheet, so whichever sheet is active receives the values. Cells(row,
    ''' month+1) gets num/den as a percentage, where den counts distinct charts that qualify for the
    ''' row's indicator in that month and num counts those that meet it. MaxRow is inclusive. Year
    ''' only selects the 2019 or general builders, while the year in the SQL always comes from
    ''' cmbYear.
    ''' </summary>
    Private Sub GoodData_Year(ByVal MaxRow As Integer, Year As String)
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim iMon As Integer
        Dim ii As Integer

        Dim dr As DataRow

        Dim tYear As String = ""
        tYear = cmbYear.Text

        ' The progress bar runs for the whole loop. The queries run one after another on this
        ' thread.
        Bar2.ProgressText = "검색중...."
        Bar2.Visible = True
        Bar2.IsRunning = True

        ' For the general layout this is 12 × 14 = 168 denominator queries, plus one numerator
        ' query for each denominator row returned.
        For iMon = 1 To 12
            For ii = 0 To MaxRow
                If Year = "2019" Then
                    ' The month suffix is padded to two digits, so year "2020" and month 3 give
                    ' the prefix "202003".
                    SQL = GoodData_Year_sub2019_den(ii, tYear & Format(Val(iMon), "00"))
                Else
                    SQL = GoodData_Year_sub_den(ii, tYear & Format(Val(iMon), "00"))
                End If

                dt = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

                ' A month with no qualifying records returns no group row at all, so the cell is
                ' set to "0 %" and no division by a zero count happens.
                If dt.Rows.Count > 0 Then
                    For Each dr In dt.Rows
                        Dim dt2 As DataTable = Nothing
                        If Year = "2019" Then
                            ' The numerator query gets the denominator's year-month, and the
                            ' builder keeps only its first six characters.
                            SQL = GoodData_Year_sub2019_num(ii, dr.Item("ym"))
                        Else
                            SQL = GoodData_Year_sub_num(ii, dr.Item("ym"))
                        End If

                        dt2 = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)
                        If dt2.Rows.Count > 0 Then
                            ' The numerator query filters to one month and groups by it, so this
                            ' loop sees at most one row.
                            For Each dr2 As DataRow In dt2.Rows
                                ' Rounded to two decimals. For example, num 45 and den 60 give 45
                                ' / 60 × 100 = 75, shown as "75%", and 1 of 3 gives "33.33%".
                                sprGood.ActiveSheet.Cells(ii, iMon + 1).Value = Math.Round(dr2.Item("num") / dr.Item("den") * 100, 2) & "%"
                            Next
                        Else
                            sprGood.ActiveSheet.Cells(ii, iMon + 1).Value = "0 %"
                        End If

                        dt2 = Nothing

                    Next
                Else
                    sprGood.ActiveSheet.Cells(ii, iMon + 1).Value = "0 %"
                End If


                dt = Nothing
            Next

        Next
        ' The progress bar is hidden only when the loop finishes normally. A failing query would
        ' leave it running.
        Bar2.IsRunning = False
        Bar2.Visible = False

    End Sub

    ''' <summary>
    ''' Builds the denominator query for the general layout. It counts distinct charts per
    ''' year-month whose _den flag for the row's indicator is 1. The Select Case order must match
    ''' GoodData_Year_sub_num, GoodDataSql and GoodDataSql_Detail, or a row's percentage and its
    ''' drill-down would describe different indicators. A Row outside 0 to 13 adds no flag and
    ''' counts every record of the month.
    ''' </summary>
    Private Function GoodData_Year_sub_den(ByVal Row As Integer, Ymd As String) As String
        Dim SQL As String = ""

        SQL = " SELECT  LEFT(lg_symd,6) as Ym, COUNT( DISTINCT lg_chart ) as den "
        SQL = SQL & " FROM lPIGOOD2 "
        ' A prefix match on lg_symd, so "202003" selects every record dated in March 2020.
        SQL = SQL & " WHERE lg_symd like '" & MySqlHelper.EscapeString(Ymd) & "%' "

        Select Case Row
            Case 0
                SQL = SQL & " AND lg_mmse_den = 1 "
                If Strings.Left(Ymd, 4) = "2019" Or chk2019.CheckState = CheckState.Checked Then
                    SQL = SQL & " AND lg_mmse <> '' "
                End If

            Case 1
                SQL = SQL & " AND lg_dnhi_den = 1 "

            Case 2
                SQL = SQL & " AND lg_dnlow_den = 1 "

            Case 3
                SQL = SQL & " AND lg_hba1c_den = 1 "

            Case 4
                SQL = SQL & " AND lg_bw_den = 1 "

            Case 5
                SQL = SQL & " AND lg_adldw_den = 1 "

            Case 6
                SQL = SQL & " AND lg_adldw_ext_den = 1 "

            Case 7
                SQL = SQL & " AND lg_yosil_den = 1 "

            Case 8
                SQL = SQL & " AND lg_nychi_den = 1 "

            Case 9
                SQL = SQL & " AND lg_nyclow_den = 1 "

            Case 10
                SQL = SQL & " AND lg_ychi_den = 1 "

            Case 11
                SQL = SQL & " AND lg_outdw_den = 1 "

            Case 12
                SQL = SQL & " AND lg_outdw_ext_den = 1 "

            Case 13
                SQL = SQL & " AND lg_okyc_den = 1 "

        End Select

        ' Grouping by the six-character prefix gives one row per month, aliased Ym, which
        ' GoodData_Year reads back to drive the numerator query.
        SQL = SQL & " GROUP BY left(lg_symd, 6) "
        SQL = SQL & " ORDER BY left(lg_symd, 6)"
        Return SQL
    End Function

    ''' <summary>
    ''' Denominator query for the 2019 layout (rows 0 to 12). Its row order differs from the general
    ''' layout, e.g. row 1 is HbA1c here but row 3 there. It must stay aligned with
    ''' GoodData_Year_sub2019_num, GoodDataSql_2019 and GoodDataSql_Detail_2019.
    ''' </summary>
    Private Function GoodData_Year_sub2019_den(ByVal Row As Integer, Ymd As String) As String
        Dim SQL As String = ""

        SQL = " SELECT  LEFT(lg_symd,6) as Ym, COUNT( DISTINCT lg_chart ) as den "
        SQL = SQL & " FROM lPIGOOD2 "
        SQL = SQL & " WHERE lg_symd like '" & MySqlHelper.EscapeString(Ymd) & "%' "

        Select Case Row
            Case 0
                SQL = SQL & " AND lg_mmse_den = 1 "

            Case 1
                SQL = SQL & " AND lg_hba1c_den = 1  "

            Case 2
                SQL = SQL & " AND lg_dnHi_den = 1 "

            Case 3
                SQL = SQL & " AND lg_dnlow_den = 1 "

            Case 4
                SQL = SQL & " AND lg_yosil_den = 1 "

            Case 5
                SQL = SQL & " AND lg_down5_den = 1 "

            Case 6
                SQL = SQL & " AND lg_nycHi_den = 1 "

            Case 7
                SQL = SQL & " AND lg_nyclow_den = 1 "

            Case 8
                SQL = SQL & " AND lg_okyc_den = 1 "

            Case 9
                SQL = SQL & " AND lg_pain_den = 1 "

            Case 10
                SQL = SQL & " AND lg_adl2019_Geaseon_den = 1 "

            Case 11
                SQL = SQL & " AND lg_adl2019_ug_den = 1 "

            Case 12
                SQL = SQL & " AND lg_Ibilsu_den = 1 "

        End Select

        SQL = SQL & " GROUP BY left(lg_symd, 6) "
        SQL = SQL & " ORDER BY left(lg_symd, 6)"
        Return SQL
    End Function

    ''' <summary>
    ''' Numerator query for the general layout. It counts distinct charts in one year-month whose
    ''' _num flag for the row is 1, using the same row order as GoodData_Year_sub_den.
    ''' </summary>
    Private Function GoodData_Year_sub_num(ByVal Row As Integer, Ymd As String) As String
        Dim SQL As String = ""

        SQL = " SELECT  LEFT(lg_symd,6), COUNT( DISTINCT lg_chart ) as num "
        SQL = SQL & " FROM lPIGOOD2 "
        ' Uses equality on the six-character prefix rather than LIKE, so a longer Ymd still
        ' selects exactly one month.
        SQL = SQL & " WHERE LEFT(lg_symd, 6) ='" & MySqlHelper.EscapeString(Strings.Left(Ymd, 6)) & "' "

        Select Case Row
            Case 0
                SQL = SQL & " AND lg_mmse_num = 1 "

            Case 1
                SQL = SQL & " AND lg_dnhi_num = 1 "

            Case 2
                SQL = SQL & " AND lg_dnlow_num = 1 "

            Case 3
                SQL = SQL & " AND lg_hba1c_num = 1 "

            Case 4
                SQL = SQL & " AND lg_bw_num = 1 "

            Case 5
                SQL = SQL & " AND lg_adldw_num = 1 "

            Case 6
                SQL = SQL & " AND lg_adldw_ext_num = 1 "

            Case 7
                SQL = SQL & " AND lg_yosil_num = 1 "

            Case 8
                SQL = SQL & " AND lg_nychi_num = 1 "

            Case 9
                SQL = SQL & " AND lg_nyclow_num = 1 "

            Case 10
                SQL = SQL & " AND lg_ychi_num = 1 "

            Case 11
                SQL = SQL & " AND lg_outdw_num = 1 "

            Case 12
                SQL = SQL & " AND lg_outdw_ext_num = 1 "

            Case 13
                SQL = SQL & " AND lg_okyc_num = 1 "

        End Select

        SQL = SQL & " GROUP BY LEFT(lg_symd, 6) "
        Return SQL
    End Function

    ''' <summary>
    ''' Numerator query for the 2019 layout, in the same row order as GoodData_Year_sub2019_den.
    ''' </summary>
    Private Function GoodData_Year_sub2019_num(ByVal Row As Integer, Ymd As String) As String
        Dim SQL As String = ""

        SQL = " SELECT  LEFT(lg_symd,6), COUNT( DISTINCT lg_chart ) as num "
        SQL = SQL & " FROM lPIGOOD2 "
        SQL = SQL & " WHERE LEFT(lg_symd, 6) ='" & MySqlHelper.EscapeString(Strings.Left(Ymd, 6)) & "' "

        Select Case Row
            Case 0
                SQL = SQL & " AND lg_mmse_num = 1 "

            Case 1
                SQL = SQL & " AND lg_hba1c_num = 1  "
                ' Only the numerator carries this extra date condition (lg_hba1c not after
                ' lg_wymd), so it can lower row 1's percentage without changing its denominator.
                SQL = SQL & " AND lg_hba1c <= lg_wymd   "


            Case 2
                SQL = SQL & " AND lg_dnHi_num = 1 "

            Case 3
                SQL = SQL & " AND lg_dnlow_num = 1 "

            Case 4
                SQL = SQL & " AND lg_yosil_num= 1 "

            Case 5
                SQL = SQL & " AND lg_down5_num = 1 "

            Case 6
                SQL = SQL & " AND lg_nycHi_num = 1 "

            Case 7
                SQL = SQL & " AND lg_nyclow_num = 1 "

            Case 8
                SQL = SQL & " AND lg_okyc_num = 1 "

            Case 9
                SQL = SQL & " AND lg_pain_num = 1 "

            Case 10
                SQL = SQL & " AND lg_adl2019_Geaseon_num = 1 "

            Case 11
                SQL = SQL & " AND lg_adl2019_ug_num = 1 "

            Case 12
                SQL = SQL & " AND lg_Ibilsu_num = 1 "

        End Select

        SQL = SQL & " GROUP BY LEFT(lg_symd, 6) "
        Return SQL
    End Function


    ''' <summary>
    ''' Clicking any tab of sprGoodSub refills its third sheet, but only while row 3 is the active
    ''' row of sprGood's first sheet. The list holds the charts and names whose lg_hba1c_den is '3'
    ''' for the month of the active column, ordered by chart.
    ''' </summary>
    Private Sub sprGoodSub_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprGoodSub.SheetTabClick

        Dim SQL As String
        Dim tYear As String
        Dim dt As DataTable
        Dim ii As Integer

        If sprGood.Sheets(0).ActiveRowIndex = 3 Then

            tYear = cmbYear.Text

            SQL = " SELECT * FROM lpigood2 WHERE lg_hba1c_den ='3' "
            ' The month is the active column minus one, matching where GoodData_Year writes month
            ' m (column m+1). Column 4, for example, gives "03".
            SQL = SQL & vbCrLf & " AND lg_symd LIKE '" & MySqlHelper.EscapeString(tYear) & Format((sprGood.Sheets(0).ActiveColumnIndex - 1), "00") & "%' "
            SQL = SQL & vbCrLf & " ORDER BY lg_chart  "

            dt = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

            ' The sheet is cleared first and then grown one row per result. ii starts at VB's
            ' default of 0, so rows fill from the top.
            sprGoodSub.Sheets(2).RowCount = 0
            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows
                    With sprGoodSub.Sheets(2)
                        .RowCount += 1
                        .Cells(ii, 0).Value = dr.Item("lg_chart")
                        .Cells(ii, 1).Value = dr.Item("lg_suname")
                    End With
                    ii = ii + 1
                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Drill-down for one percentage cell. Sheet 0 of sprGoodSub lists every denominator patient
    ''' for that row and month: black if the patient meets the numerator, red if not. Sheet 1
    ''' collects a subset chosen by row range. lblDen and lblNum show the two counts behind the
    ''' percentage. The layout comes from sprGood.ActiveSheetIndex, with sheet 0 the general layout
    ''' and sheet 1 the 2019 one.
    ''' </summary>
    Private Sub sprGood_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprGood.CellDoubleClick
        Dim SQL As String = ""
        Dim dt As DataTable
        Dim tYear As String = cmbYear.Text
        Dim ii As Integer = 0
        Dim Fcolor As String = ""
        ' The title joins the year text, "년" and the clicked column's header label, and the
        ' subtitle is the text in column 1 of the clicked row.
        Dim tTitle As String = tYear & "년 " & sprGood.ActiveSheet.Columns(e.Column).Label
        Dim tTitle2 As String = sprGood.ActiveSheet.Cells(e.Row, 1).Value
        Dim Cnt1 As Integer = 0
        Dim Cnt2 As Integer = 0
        Dim Cnt3 As Integer = 0

        ' Header cells and columns 0 and 1 hold no monthly figures, so only month columns (2 and
        ' up) open the panel.
        If e.RowHeader = True Then Return
        If e.ColumnHeader = True Then Return
        If e.Column < 2 Then Return

        pnlGoodSub.Visible = True

        lblGoodSub.Text = tTitle
        lblGoodSub2.Text = tTitle2

        ' Both result sheets are emptied before the query, so repeated double-clicks never add
        ' rows to an older list.
        sprGoodSub.Sheets(0).RowCount = 0
        sprGoodSub.Sheets(1).RowCount = 0

        SprGoodSub_SheetName(e.Row)

        sprGoodSub.ActiveSheetIndex = 0

        ' Any other sprGood sheet index leaves SQL empty.
        Select Case sprGood.ActiveSheetIndex
            Case 0
                SQL = GoodDataSql(e.Row, e.Column, tYear)
            Case 1
                SQL = GoodDataSql_2019(e.Row, e.Column, tYear)

        End Select

        dt = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If dt.Rows.Count > 0 Then

            For Each dr As DataRow In dt.Rows
                With sprGoodSub
                    ' Both sheets grow for every patient, but sheet 1 is filled only for some. The
                    ' empty rows this leaves are trimmed after the loop.
                    .Sheets(0).RowCount += 1
                    .Sheets(1).RowCount += 1

                    .Sheets(0).Cells(ii, 0).Value = dr.Item("lg_chart")
                    .Sheets(0).Cells(ii, 1).Value = dr.Item("lg_suname")

                    Select Case sprGood.ActiveSheetIndex
                        Case 0
                            ' The Detail subs set Fcolor through ByRef to "B" when the patient's
                            ' numerator flag is 1 and to "" otherwise. A row index outside their
                            ' cases leaves the previous patient's value in place.
                            GoodDataSql_Detail(dr, e.Row, e.Column, tYear, Fcolor)
                        Case 1
                            GoodDataSql_Detail_2019(dr, e.Row, e.Column, tYear, Fcolor)

                    End Select

                    ' Cnt1 counts every listed patient (the denominator) and Cnt2 counts the black
                    ' ones (the numerator), so Cnt2 / Cnt1 matches the cell's percentage.
                    Cnt1 = Cnt1 + 1
                    If Fcolor = "B" Then
                        .Sheets(0).Rows(ii).ForeColor = Color.Black

                        ' Black patients go to sheet 1 only for rows 5 to 8 and only while chk2019
                        ' is unticked.
                        If chk2019.CheckState = CheckState.Unchecked Then
                            If e.Row >= 5 And e.Row < 9 Then
                                .Sheets(1).Cells(Cnt3, 0).Value = dr.Item("lg_chart")
                                .Sheets(1).Cells(Cnt3, 1).Value = dr.Item("lg_suname")
                                Cnt3 = Cnt3 + 1
                            End If
                        End If

                        Cnt2 = Cnt2 + 1

                    Else
                        .Sheets(0).Rows(ii).ForeColor = Color.Red

                        ' Red patients go to sheet 1 for rows below 5 or from 8 up, so on row 8
                        ' sheet 1 takes both black and red patients.
                        If e.Row < 5 Or e.Row >= 8 Then
                            .Sheets(1).Cells(Cnt3, 0).Value = dr.Item("lg_chart")
                            .Sheets(1).Cells(Cnt3, 1).Value = dr.Item("lg_suname")
                            Cnt3 = Cnt3 + 1
                        End If

                    End If


                    ii = ii + 1
                End With
            Next

        End If

        dt = Nothing
        ' RowCount is cut back to the last row holding data, plus one. An empty sheet gives -1 + 1
        ' = 0 rows.
        sprGoodSub.Sheets(0).RowCount = sprGoodSub.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        sprGoodSub.Sheets(1).RowCount = sprGoodSub.Sheets(1).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        ' The "#,###" pattern gives 1234 as "1,234", but a zero count prints as an empty string.
        lblDen.Text = Format(Cnt1, "#,###")
        lblNum.Text = Format(Cnt2, "#,###")

    End Sub

    ''' <summary>
    ''' Sets Fcolor to "B" when the row's _num column in dR is 1 and to "" otherwise. The column
    ''' read must be the one GoodDataSql selects for the same row index, or the DataRow lookup
    ''' fails.
    ''' </summary>
    Private Sub GoodDataSql_Detail(dR As DataRow, Row As Integer, Col As Integer, YY As String, ByRef Fcolor As String)

        Select Case Row
            Case 0
                If dR.Item("lg_mmse_num") = 1 Then

                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 1
                If dR.Item("lg_dnHi_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 2
                If dR.Item("lg_dnlow_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 3
                If dR.Item("lg_hba1c_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 4
                If dR.Item("lg_bw_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 5
                If dR.Item("lg_adldw_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 6
                If dR.Item("lg_adldw_ext_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 7
                If dR.Item("lg_yosil_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 8
                If dR.Item("lg_nycHi_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 9
                If dR.Item("lg_nyclow_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 10
                If dR.Item("lg_ycHi_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 11
                If dR.Item("lg_outdw_num") = 1 Then

                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 12
                If dR.Item("lg_outdw_ext_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 13
                If dR.Item("lg_okyc_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

        End Select

    End Sub

    ''' <summary>
    ''' The 2019 counterpart of GoodDataSql_Detail. It reads the columns GoodDataSql_2019 selects
    ''' for the same row index.
    ''' </summary>
    Private Sub GoodDataSql_Detail_2019(dR As DataRow, Row As Integer, Col As Integer, YY As String, ByRef Fcolor As String)

        Select Case Row
            Case 0
                If dR.Item("lg_mmse_num") = 1 Then
                    ' For row 0, when the year is 2019 or chk2019 is ticked, a patient with the
                    ' MMSE flag still counts as red unless lg_mmse holds non-blank text. The & ""
                    ' makes a DBNull value an empty string before Trim.
                    If YY = "2019" Or chk2019.CheckState = CheckState.Checked Then
                        If Trim(dR.Item("lg_mmse") & "") <> "" Then
                            Fcolor = "B"
                        Else
                            Fcolor = ""
                        End If
                    Else
                        Fcolor = "B"
                    End If

                Else
                    Fcolor = ""
                End If

            Case 1
                If dR.Item("lg_hba1c_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 2
                If dR.Item("lg_dnHi_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 3
                If dR.Item("lg_dnlow_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 4
                If dR.Item("lg_yosil_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 5
                If dR.Item("lg_down5_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 6
                If dR.Item("lg_nycHi_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 7
                If dR.Item("lg_nyclow_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 8
                If dR.Item("lg_okyc_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 9
                If dR.Item("lg_pain_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 10
                If dR.Item("lg_adl2019_Geaseon_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 11
                If dR.Item("lg_adl2019_ug_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

            Case 12
                If dR.Item("lg_Ibilsu_num") = 1 Then
                    Fcolor = "B"
                Else
                    Fcolor = ""
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Builds the patient list behind one general-layout cell. It returns the distinct chart, name
    ''' and that row's _num column for records whose _den flag is 1 in the clicked month. DISTINCT
    ''' covers the flag too, so a chart whose records differ in that flag appears once per value.
    ''' </summary>
    Private Function GoodDataSql(Row As Integer, Col As Integer, Year As String) As String
        Dim SQL As String = ""

        SQL = " SELECT DISTINCT lg_chart, lg_suname "

        Select Case Row
            Case 0
                SQL = SQL & " ,lg_mmse_num "

            Case 1
                SQL = SQL & " ,lg_dnHi_num "

            Case 2
                SQL = SQL & " ,lg_dnlow_num "

            Case 3
                SQL = SQL & " ,lg_hba1c_num "

            Case 4
                SQL = SQL & " ,lg_bw_num "

            Case 5
                SQL = SQL & " ,lg_adldw_num "

            Case 6
                SQL = SQL & " ,lg_adldw_ext_num "

            Case 7
                SQL = SQL & " ,lg_yosil_num "

            Case 8
                SQL = SQL & " ,lg_nycHi_num "

            Case 9
                SQL = SQL & " ,lg_nyclow_num "

            Case 10
                SQL = SQL & " ,lg_ycHi_num "

            Case 11
                SQL = SQL & " ,lg_outdw_num "

            Case 12
                SQL = SQL & " ,lg_outdw_ext_num "

            Case 13
                SQL = SQL & " ,lg_okyc_num "

        End Select

        SQL = SQL & " FROM lpigood2 "
        ' The month comes from the column: Col − 1 padded to two digits, so column 2 with year
        ' "2020" gives "202001%".
        SQL = SQL & " WHERE lg_symd LIKE  '" & MySqlHelper.EscapeString(Year) & Format((Col - 1), "00") & "%' "
        Select Case Row
            Case 0
                SQL = SQL & " AND lg_mmse_den = 1 "

            Case 1
                SQL = SQL & " AND lg_dnHi_den = 1 "

            Case 2
                SQL = SQL & " AND lg_dnlow_den = 1 "

            Case 3
                SQL = SQL & " AND lg_hba1c_den = 1 "

            Case 4
                SQL = SQL & " AND lg_bw_den = 1 "

            Case 5
                SQL = SQL & " AND lg_adldw_den = 1 "

            Case 6
                SQL = SQL & " AND lg_adldw_ext_den = 1 "

            Case 7
                SQL = SQL & " AND lg_yosil_den= 1 "

            Case 8
                SQL = SQL & " AND lg_nycHi_den = 1 "

            Case 9
                SQL = SQL & " AND lg_nyclow_den = 1 "

            Case 10
                SQL = SQL & " AND lg_ycHi_den = 1 "

            Case 11
                SQL = SQL & " AND lg_outdw_den = 1 "

            Case 12
                SQL = SQL & " AND lg_outdw_ext_den = 1 "

            Case 13
                SQL = SQL & " AND lg_okyc_den = 1 "

        End Select

        ' Ordering by chart fixes the order in which patients fill sheet 0.
        SQL = SQL & " ORDER BY lg_chart  "
        Return SQL
    End Function

    ''' <summary>
    ''' The 2019 counterpart of GoodDataSql, in the same row order as GoodDataSql_Detail_2019.
    ''' </summary>
    Private Function GoodDataSql_2019(Row As Integer, Col As Integer, Year As String) As String
        Dim SQL As String = ""

        SQL = " SELECT DISTINCT lg_chart, lg_suname "

        Select Case Row
            Case 0
                ' Row 0 also returns lg_mmse, because GoodDataSql_Detail_2019 checks its text for
                ' the 2019 rule.
                SQL = SQL & " ,lg_mmse_num, lg_mmse "

            Case 1
                SQL = SQL & " ,lg_hba1c_num "

            Case 2
                SQL = SQL & " ,lg_dnHi_num "

            Case 3
                SQL = SQL & " ,lg_dnlow_num "

            Case 4
                SQL = SQL & " ,lg_yosil_num "

            Case 5
                SQL = SQL & " ,lg_down5_num "

            Case 6
                SQL = SQL & " ,lg_nycHi_num "

            Case 7
                SQL = SQL & " ,lg_nyclow_num "

            Case 8
                SQL = SQL & " ,lg_okyc_num "

            Case 9
                SQL = SQL & " ,lg_pain_num "

            Case 10
                SQL = SQL & " ,lg_adl2019_Geaseon_num "

            Case 11
                SQL = SQL & " ,lg_adl2019_ug_num "

            Case 12
                SQL = SQL & " ,lg_Ibilsu_num "

        End Select

        SQL = SQL & " FROM lpigood2 "
        SQL = SQL & " WHERE lg_symd LIKE  '" & MySqlHelper.EscapeString(Year) & Format((Col - 1), "00") & "%' "
        Select Case Row
            Case 0
                SQL = SQL & " AND lg_mmse_den = 1 "

            Case 1
                SQL = SQL & " AND lg_hba1c_den = 1 "

            Case 2
                SQL = SQL & " AND lg_dnHi_den = 1 "

            Case 3
                SQL = SQL & " AND lg_dnlow_den = 1 "

            Case 4
                SQL = SQL & " AND lg_yosil_den = 1 "

            Case 5
                SQL = SQL & " AND lg_down5_den = 1 "

            Case 6
                SQL = SQL & " AND lg_nycHi_den = 1 "

            Case 7
                SQL = SQL & " AND lg_nyclow_den= 1 "

            Case 8
                SQL = SQL & " AND lg_okyc_den = 1 "

            Case 9
                SQL = SQL & " AND lg_pain_den = 1 "

            Case 10
                SQL = SQL & " AND lg_adl2019_Geaseon_den = 1 "

            Case 11
                SQL = SQL & " AND lg_adl2019_ug_den = 1 "

            Case 12
                SQL = SQL & " AND lg_Ibilsu_den = 1 "

        End Select

        SQL = SQL & " ORDER BY lg_chart  "
        Return SQL
    End Function

End Class
