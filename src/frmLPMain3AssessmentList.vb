' Fills the sprList2 grid with assessment results from the LPIRESULT table for the year and month
' in the search boxes, grouped by assessment index. GradeRaizeList runs one filtered, ordered
' query, then walks the returned rows. Whenever the group key changes it writes a two-row header
' through SpreadHeaderSetting_1; every record gets a numbered data row. Sizing is done by
' RowHeightFit per row and ColumnWidthFit per column. Grouping depends on the query's ORDER BY,
' because a header is written only when a row's key differs from the previous row's.
Imports cspClickCryptCSharp.clsComVar
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports DevComponents.DotNetBar

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Writes into sprList2 whatever is passed as Spr. Ix1 selects lr_index, and Ix2 optionally
    ''' narrows lr_index2.
    ''' </summary>
    Private Sub GradeRaizeList(ByVal Ix1 As String, ByVal Ix2 As String, ByRef Spr As FpSpread)
        Dim sSql As String
        Dim dTbl As DataTable
        Dim SprRow As Long = 0
        ' Year text plus the month padded to two digits, e.g. month 3 becomes "03". The LIKE
        ' prefix then matches every lr_symd in that year and month.
        Dim SYm As String = SearchYearBox.Text & Format(Val(SearchMonthBox.Text), "00")
        Dim oldCol1 As String = ""
        Dim newCol1 As String = ""
        Dim iNum As Integer = 1
        Dim intI As Integer
        Dim sTmp As String = ""

        sSql = " SELECT * FROM LPIRESULT "
        sSql &= " WHERE lr_symd like '" & SqlText(SYm) & "%' "
        sSql &= " AND lr_index = '" & SqlText(Ix1) & "' "
        ' The lr_index2 filter applies only when Ix2 is above zero, padded the same way, e.g. "7"
        ' becomes "07".
        If Ix2 > 0 Then
            sSql &= " AND lr_index2 = '" & Format(Val(Ix2), "00") & "' "
        End If
        ' Restricts to one chart only when _ocsChart holds a value; otherwise every chart in the
        ' month is listed.
        If _ocsChart <> "" Then
            sSql &= " AND lr_chart = '" & SqlText(_ocsChart) & "' "
        End If
        ' This order keeps each group's rows together, which the header logic below needs.
        sSql &= " ORDER BY lr_index, lr_index2, lr_chart, lr_symd "

        dTbl = My_SELECT(LocalDbConnection, sSql, Setup.OcsDatabaseName)

        ' Only numeric indexes clear the sheet, so a letter index such as "C" appends after rows
        ' already shown.
        If IsNumeric(Ix1) Then
            sprList2.ActiveSheet.RowCount = 0
        End If

        If dTbl.Rows.Count > 0 Then
            For Each dRow As DataRow In dTbl.Rows
                With sprList2.ActiveSheet
                    SprRow = .RowCount
                    .RowCount += 1

                    '점수
                    If Ix1 = "C" And Val(dRow("lr_index2")) < 8 Then
                        newCol1 = Trim(dRow("lr_index"))
                    Else
                        newCol1 = Trim(dRow("lr_index")) & Trim(dRow("lr_index2"))
                    End If
                    ' For "C", lr_index2 below 8 shares one group keyed by lr_index alone. With
                    ' index2 "03" then "05" both keys are "C", so one header; "08" gives "C08" and
                    ' starts a new header.
                    If oldCol1 = "" Or oldCol1 <> newCol1 Then
                        .RowCount += 1
                        '헤드입력
                        SpreadHeaderSetting_1(Trim(dRow("lr_index")), Trim(dRow("lr_index2")), sprList2, SprRow)

                        ' Styles both header rows, SprRow and SprRow + 1, as one grey bold block.
                        .Cells(SprRow, 0, SprRow + 1, .ColumnCount - 1).BackColor = Color.FromArgb(245, 246, 248)
                        .Cells(SprRow, 0, SprRow, .ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Left
                        .Cells(SprRow + 1, 0, SprRow + 1, .ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Center

                        .Cells(SprRow, 0, SprRow + 1, .ColumnCount - 1).VerticalAlignment = CellVerticalAlignment.Center
                        .Cells(SprRow, 0, SprRow + 1, .ColumnCount - 1).Font = New Font("맑은 고딕", 10, FontStyle.Bold)

                        sprList2.Refresh()
                        ' The data row goes below the two header rows, and numbering restarts at 1
                        ' for the new group.
                        SprRow = SprRow + 2
                        iNum = 1
                    End If
                    .Cells(SprRow, 0).Value = iNum
                    .Cells(SprRow, 0).BackColor = Color.FromArgb(245, 246, 248)
                    .Cells(SprRow, 0).HorizontalAlignment = CellHorizontalAlignment.Center
                    .Cells(SprRow, 0).VerticalAlignment = CellVerticalAlignment.Center
                    .Cells(SprRow, 0).Font = New Font("맑은 고딕", 10, FontStyle.Bold)

                    .Cells(SprRow, 1).Text = Ix1
                    ' Hidden later, like column 1.
                    .Cells(SprRow, 2).Text = Val(dRow("lr_index22"))
                    .Cells(SprRow, 3).Value = Trim(dRow("lr_chart") & "")
                    .Cells(SprRow, 3).HorizontalAlignment = CellHorizontalAlignment.Center
                    .Cells(SprRow, 3).VerticalAlignment = CellVerticalAlignment.Center
                    .Cells(SprRow, 4).Value = Trim(dRow("lr_suname") & "")
                    .Cells(SprRow, 4).HorizontalAlignment = CellHorizontalAlignment.Left
                    .Cells(SprRow, 4).VerticalAlignment = CellVerticalAlignment.Center
                    ' An eight-digit value is split 4-2-2, e.g. 12345678 becomes "1234-56-78".
                    .Cells(SprRow, 5).Value = Format(Val(dRow("lr_symd")), "0000-00-00")
                    .Cells(SprRow, 5).HorizontalAlignment = CellHorizontalAlignment.Center
                    .Cells(SprRow, 5).VerticalAlignment = CellVerticalAlignment.Center
                    ' Columns 6 to 20 map to lr_col1 through lr_col15 in order. Column 10 is left
                    ' blank for "C". An empty value leaves the cell untouched.
                    For intI = 6 To 20 '실시
                        Select Case intI
                            Case 6 : sTmp = Trim(dRow("lr_col1") & "")
                            Case 7 : sTmp = Trim(dRow("lr_col2") & "")
                            Case 8 : sTmp = Trim(dRow("lr_col3") & "")
                            Case 9 : sTmp = Trim(dRow("lr_col4") & "")
                            Case 10
                                If Ix1 <> "C" Then
                                    sTmp = Trim(dRow("lr_col5") & "")
                                Else
                                    sTmp = ""
                                End If
                            Case 11 : sTmp = Trim(dRow("lr_col6") & "")
                            Case 12 : sTmp = Trim(dRow("lr_col7") & "")
                            Case 13 : sTmp = Trim(dRow("lr_col8") & "")
                            Case 14 : sTmp = Trim(dRow("lr_col9") & "")
                            Case 15 : sTmp = Trim(dRow("lr_col10") & "")
                            Case 16 : sTmp = Trim(dRow("lr_col11") & "")
                            Case 17 : sTmp = Trim(dRow("lr_col12") & "")
                            Case 18 : sTmp = Trim(dRow("lr_col13") & "")
                            Case 19 : sTmp = Trim(dRow("lr_col14") & "")
                            Case 20 : sTmp = Trim(dRow("lr_col15") & "")
                        End Select

                        If sTmp <> "" Then
                            ' A leading "R" marks a value to show in red without the prefix, e.g.
                            ' "R12" is shown as red "12".
                            If Strings.Left(sTmp, 1) = "R" Then
                                .Cells(SprRow, intI).Value = Mid(sTmp, 2)
                                .Cells(SprRow, intI).ForeColor = Color.Red
                            Else
                                .Cells(SprRow, intI).Value = sTmp
                            End If
                        End If

                    Next

                    ' Numeric cells align right and text aligns left, after all fifteen values are
                    ' written.
                    For intJ As Integer = 6 To 20
                        If IsNumeric(.Cells(SprRow, intJ).Value) = True Then
                            .Cells(SprRow, intJ).HorizontalAlignment = CellHorizontalAlignment.Right
                            .Cells(SprRow, intJ).VerticalAlignment = CellVerticalAlignment.Center
                        Else
                            .Cells(SprRow, intJ).HorizontalAlignment = CellHorizontalAlignment.Left
                            .Cells(SprRow, intJ).VerticalAlignment = CellVerticalAlignment.Center
                        End If
                    Next

                    iNum = iNum + 1
                    RowHeightFit(sprList2, SprRow)

                    ' Must follow the same key rule as newCol1, or every row would be taken as a
                    ' new group and get its own header.
                    If Ix1 = "C" And Val(dRow("lr_index2")) < 8 Then
                        oldCol1 = Trim(dRow("lr_index"))
                    Else
                        oldCol1 = Trim(dRow("lr_index")) & Trim(dRow("lr_index2"))
                    End If
                End With
                sprList2.Refresh()
            Next

            ' Widths are fitted once, after all rows exist, so each column fits its widest
            ' content.
            For iCol As Integer = 0 To sprList2.ActiveSheet.ColumnCount - 1
                ColumnWidthFit(sprList2, iCol)
            Next

            ' Columns 1 and 2 hold Ix1 and lr_index22 but stay hidden from view.
            sprList2.ActiveSheet.Columns(1).Visible = False
            sprList2.ActiveSheet.Columns(2).Visible = False
        Else
        End If

        dTbl = Nothing
    End Sub

    Private Sub MMSEList(ByVal tmpTbl As String)
    End Sub

End Class
