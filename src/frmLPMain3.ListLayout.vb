' Lays out the list views of the main form from configuration rows in the lpbase table and from
' the index pairs found in LPIRESULT. SpreadHeaderSetting_1 writes a title row and a column-header
' row into sprList2. SpreadHeaderSetting_2 returns the configured column captions as one string.
' Both queries filter on lb_visible = '0', and both copy lb_info into lblinfo, so whichever of
' them runs last decides the label text. TabVisible only ever turns tabs on; it never hides them.
' ColumnWidthFit and RowHeightFit resize a single column or row from its preferred size and then
' repaint.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar.Metro.ColorTables
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar
Imports cspClickCryptCSharp.clsCrypt

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Returns False and leaves the grid untouched when no lpbase row matches. Otherwise each
    ''' matching row adds two rows of output at index Row: a title spanning all 21 columns, then a
    ''' header row below it. The header row has fixed captions in columns 3 to 5 and lb_col1 to
    ''' lb_col15 in columns 6 to 20. Row is passed ByVal, so the caller's row index does not move.
    ''' </summary>
    Private Function SpreadHeaderSetting_1(ByVal Ix1 As String, ByVal Ix2 As String, ByVal Spr As FpSpread, ByVal Row As Long) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable
        Dim iCnt As Integer = 0
        Dim rtnVal As Boolean = True


        SQL = "SELECT * FROM lpbase "
        ' Doubles backslashes and single quotes in Ix1 so the value can sit inside the quoted SQL
        ' literal.
        SQL &= " WHERE lb_index = '" & Replace(Replace(Ix1, "\", "\\"), "'", "''") & "' "
        ' The remap only fires on the exact text "00". An Ix2 of "0" still queries "00", because
        ' Val("0") formats as "00" on the next line.
        If Ix1 = "C" And Ix2 = "00" Then Ix2 = "01"
        ' Val then Format pads the sub-index to two digits, so "3" becomes "03". A non-numeric Ix2
        ' turns into "00".
        SQL &= " AND lb_index2 = '" & Format(Val(Ix2), "00") & "' "
        SQL &= " AND lb_visible = '0' "
        SQL &= " ORDER BY lb_index, lb_index2 "
        dt = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If dt.Rows.Count > 0 Then
            With sprList2.ActiveSheet
                ' Fixes the sheet width to 21 columns. The title span and the header cells at
                ' columns 6 to 20 both depend on this width.
                .ColumnCount = 21
                For Each r As DataRow In dt.Rows
                    ' Merges the title across the whole sheet width, starting at column 0.
                    .Cells(Row, 0).ColumnSpan = 21
                    .Cells(Row, 0).Text = Trim(r("lb_myung") & "")
                    ' Adds one row so that the header row at Row + 1 exists. This holds when Row
                    ' was the last row of the sheet before the call.
                    .RowCount += 1
                    Row += 1
                    sprList2.Refresh()
                    ' When several lpbase rows match, each one overwrites the label, so the last
                    ' row's lb_info is the one that stays.
                    lblinfo.Text = Trim(r("lb_info") & "")
                    ' Columns 3, 4 and 5 always get fixed Korean captions meaning chart number,
                    ' patient name and care start date. The configured captions start at column 6.
                    .Cells(Row, 3).Text = "차트번호"
                    .Cells(Row, 4).Text = "수진자명"
                    .Cells(Row, 5).Text = "요양개시일"
                    ' Each lb_colN is written only when its trimmed text is non-empty. A blank
                    ' column leaves its header cell as it was, and the later columns keep their
                    ' positions.
                    If Trim(r("lb_col1") & "") <> "" Then
                        .Cells(Row, 6).Text = Trim(r("lb_col1") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col2") & "") <> "" Then
                        .Cells(Row, 7).Text = Trim(r("lb_col2") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col3") & "") <> "" Then
                        .Cells(Row, 8).Text = Trim(r("lb_col3") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col4") & "") <> "" Then
                        .Cells(Row, 9).Text = Trim(r("lb_col4") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col5") & "") <> "" Then
                        .Cells(Row, 10).Text = Trim(r("lb_col5") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col6") & "") <> "" Then
                        .Cells(Row, 11).Text = Trim(r("lb_col6") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col7") & "") <> "" Then
                        .Cells(Row, 12).Text = Trim(r("lb_col7") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col8") & "") <> "" Then
                        .Cells(Row, 13).Text = Trim(r("lb_col8") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col9") & "") <> "" Then
                        .Cells(Row, 14).Text = Trim(r("lb_col9") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col10") & "") <> "" Then
                        .Cells(Row, 15).Text = Trim(r("lb_col10") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col11") & "") <> "" Then
                        .Cells(Row, 16).Text = Trim(r("lb_col11") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col12") & "") <> "" Then
                        .Cells(Row, 17).Text = Trim(r("lb_col12") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col13") & "") <> "" Then
                        .Cells(Row, 18).Text = Trim(r("lb_col13") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col14") & "") <> "" Then
                        .Cells(Row, 19).Text = Trim(r("lb_col14") & "")
                        iCnt += 1
                    End If

                    If Trim(r("lb_col15") & "") <> "" Then
                        ' lb_col15 lands in column 20, the last column allowed by the ColumnCount
                        ' of 21 set above.
                        .Cells(Row, 20).Text = Trim(r("lb_col15") & "")
                        iCnt += 1
                    End If

                Next
            End With
        Else
            ' A False result tells the caller that no header rows were added for this index pair.
            rtnVal = False
        End If
        dt = Nothing
        Return rtnVal
    End Function

    ''' <summary>
    ''' Builds one string from the non-empty captions lb_col1 to lb_col15 of every matching lpbase
    ''' row, joined with no separator. For example, captions "X", "" and "Y" give "XY". The result
    ''' is an empty string when nothing matches.
    ''' </summary>
    Private Function SpreadHeaderSetting_2(ByVal Ix1 As Integer, ByVal Ix2 As Integer) As String
        Dim SQL As String = ""
        Dim dt As DataTable
        Dim iCnt As Integer = 0
        Dim sRtnVal As String = ""

        SQL = "SELECT * FROM lpbase "
        ' Keeps the query to the non-letter index groups. Ix1 is an Integer, so its text is always
        ' digits.
        SQL &= " WHERE lb_index not in ('A','B','C','D','E','F','G','H','I','J','K') "
        SQL &= " AND lb_index = '" & Ix1 & "' "
        ' Pads the sub-index to two digits to match the stored lb_index2 format, so 5 becomes
        ' "05".
        SQL &= " AND lb_index2 = '" & Format(Ix2, "00") & "' "
        SQL &= " AND lb_visible = '0' "
        SQL &= " ORDER BY lb_index, lb_index2 "
        dt = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                ' Sets the shared info label as a side effect, the same way SpreadHeaderSetting_1
                ' does.
                lblinfo.Text = Trim(r("lb_info") & "")
                If Trim(r("lb_col1") & "") <> "" Then
                    ' Captions are concatenated with nothing between them. A caller cannot split
                    ' the result back into separate columns.
                    sRtnVal &= Trim(r("lb_col1") & "")
                End If

                If Trim(r("lb_col2") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col2") & "")
                End If

                If Trim(r("lb_col3") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col3") & "")
                End If

                If Trim(r("lb_col4") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col4") & "")
                End If

                If Trim(r("lb_col5") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col5") & "")
                End If

                If Trim(r("lb_col6") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col6") & "")
                End If

                If Trim(r("lb_col7") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col7") & "")
                End If

                If Trim(r("lb_col8") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col8") & "")
                End If

                If Trim(r("lb_col9") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col9") & "")
                End If

                If Trim(r("lb_col10") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col10") & "")
                End If

                If Trim(r("lb_col11") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col11") & "")
                End If

                If Trim(r("lb_col12") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col12") & "")
                End If

                If Trim(r("lb_col13") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col13") & "")
                End If

                If Trim(r("lb_col14") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col14") & "")
                End If

                If Trim(r("lb_col15") & "") <> "" Then
                    sRtnVal &= Trim(r("lb_col15") & "")
                End If

            Next
        End If
        dt = Nothing
        Return sRtnVal
    End Function

    ''' <summary>
    ''' Turns on the tab for each distinct lr_index and lr_index2 pair in LPIRESULT. Returns True if
    ''' the table had any rows and False if it was empty. Tabs that are already visible are never
    ''' hidden here.
    ''' </summary>
    Private Function TabVisible() As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable
        Dim rtnTab As DevComponents.DotNetBar.SuperTabItem = Nothing
        Dim rtnVal As Boolean = False
        Dim j12 As Boolean = False
        Dim j13 As Boolean = False

        ' DISTINCT reduces the query to one row per index pair, so each tab is considered once
        ' however many result rows share its pair.
        SQL = " SELECT DISTINCT lr_index, lr_index2 FROM LPIRESULT "
        SQL &= " ORDER BY lr_index, lr_index2 "
        dt = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                Select Case r("lr_index")
                    ' Every letter index maps to the single list tab, whatever its sub-index is.
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K"
                        rtnTab = stiList
                    Case "1"
                        ' The sub-index is converted with CInt before matching. A value that does
                        ' not convert to a number would raise an error at this point.
                        Select Case CInt(r("lr_index2"))
                            Case 1
                                rtnTab = TabItem11
                        End Select
                    Case "2"
                        Select Case r("lr_index2")
                            Case 1
                                rtnTab = TabItem21
                        End Select

                    Case "3"
                        ' j13 is set for index "3", and j12 further down is set for index "4". The
                        ' flag names are used as they stand.
                        j13 = True
                        Select Case CInt(r("lr_index2"))
                            Case 1
                                rtnTab = TabItem31
                            Case 2
                                rtnTab = TabItem32
                            Case 3
                                rtnTab = TabItem33
                            Case 4
                                rtnTab = TabItem34
                            Case 5
                                rtnTab = TabItem35
                            Case 6
                                rtnTab = TabItem36
                            Case 7
                                rtnTab = TabItem37
                            Case 8
                                rtnTab = TabItem38
                            Case 9
                                rtnTab = TabItem39
                            Case 10
                                rtnTab = TabItem310
                            Case 11
                                rtnTab = TabItem311
                            Case 12
                                rtnTab = TabItem312
                            Case 13
                                rtnTab = TabItem313
                            Case 14
                                rtnTab = TabItem314
                            Case 15
                                rtnTab = TabItem315
                            Case 16
                                rtnTab = TabItem316
                            Case 17
                                rtnTab = TabItem317
                            Case 18
                                rtnTab = TabItem318
                        End Select
                    Case "4"
                        j12 = True
                        Select Case CInt(r("lr_index2"))
                            Case 1
                                rtnTab = TabItem41
                            Case 2
                                rtnTab = TabItem42
                            Case 3
                                rtnTab = TabItem43
                            Case 4
                                rtnTab = TabItem44
                            Case 5
                                rtnTab = TabItem45
                            Case 6
                                rtnTab = TabItem46
                            Case 7
                                rtnTab = TabItem47
                            Case 8
                                rtnTab = TabItem48
                            Case 9
                                rtnTab = TabItem49
                            Case 10
                                rtnTab = TabItem410
                            Case 11
                                rtnTab = TabItem411
                            Case 12
                                rtnTab = TabItem412
                            Case 13
                                rtnTab = TabItem413
                            Case 14
                                rtnTab = TabItem414
                            Case 15
                                rtnTab = TabItem415
                            Case 16
                                rtnTab = TabItem416
                        End Select
                    Case "99"
                        Select Case CInt(r("lr_index2"))
                            Case 1
                                rtnTab = TabItem991
                            Case 2
                                rtnTab = TabItem992
                            Case 3
                                rtnTab = TabItem993
                            Case 4
                                rtnTab = TabItem994
                            Case 5
                                rtnTab = TabItem995
                            Case 6
                                rtnTab = TabItem996
                        End Select
                End Select

                ' rtnTab is not cleared between rows. A pair with no mapping simply makes the
                ' previous row's tab visible again.
                If rtnTab IsNot Nothing Then rtnTab.Visible = True
            Next

            ' The grade tab and its sub-tab strip appear when either group "3" or group "4" is
            ' present.
            If j12 = True Or j13 = True Then
                stigrade.Visible = True
                sTabSub.Visible = True
            End If
            ' The stiJung and stabJung tabs depend only on group "4", through j12.
            If j12 = True Then
                stiJung.Visible = True
                stabJung.Visible = True
            End If

            ' The GoTabItem and sTabGo tabs depend only on group "3", through j13.
            If j13 = True Then
                GoTabItem.Visible = True
                sTabGo.Visible = True
            End If

            rtnVal = True
        Else
            rtnVal = False

        End If
        dt = Nothing

        Return rtnVal
    End Function

    ''' <summary>
    ''' Sets the column to its preferred width, with a floor of 60. Columns 1 and 2 get 80 when
    ''' their preferred width is 60 or less. For example, a preferred width of 45 gives 80 in column
    ''' 1 and 60 in column 5, while 70 in column 1 stays 70.
    ''' </summary>
    Private Sub ColumnWidthFit(ByVal Spr As FpSpread, ByVal ColNum As Integer)
        Dim iPreferredSize As Single = 0
        With Spr.ActiveSheet
            iPreferredSize = .Columns(ColNum).GetPreferredWidth()
            If iPreferredSize > 60 Then
                .Columns(ColNum).Width = iPreferredSize
            Else
                .Columns(ColNum).Width = 60
                ' The wider floor of 80 applies only inside this branch. Columns 1 and 2 can
                ' therefore end up between 60 and 80 when their preferred width falls in that
                ' range.
                If ColNum = 1 Or ColNum = 2 Then
                    .Columns(ColNum).Width = 80
                End If
            End If

        End With
        Spr.Refresh()
    End Sub

    ''' <summary>
    ''' Grows a row only when its preferred height is over 25, and then adds 10 as padding. A
    ''' preferred height of 30 gives 40. A preferred height of 20 leaves the row unchanged, so a row
    ''' is never shrunk here.
    ''' </summary>
    Private Sub RowHeightFit(ByVal Spr As FpSpread, ByVal RowNum As Integer)
        Dim iPreferredSize As Single = 0
        With Spr.ActiveSheet
            iPreferredSize = .Rows(RowNum).GetPreferredHeight()
            ' Val on a Single goes through its string form, so the comparison is effectively
            ' against the preferred height itself.
            If Val(iPreferredSize) > 25 Then
                .Rows(RowNum).Height = (iPreferredSize + 10)
            End If
        End With
        ' Repaints so the new height shows immediately, the same way ColumnWidthFit does after a
        ' width change.
        Spr.Refresh()
    End Sub
End Class
