' Drives the form's startup and its top-level tile navigation, and fills a grid with monthly
' result rows. On load with no command-line arguments, the form only prepares year and month
' pickers for manual use. With arguments, it works from _ocsSymd and _ocsChart: it sends them
' through Ixnenex_Send and, if ButtonVisible reports something to show, opens the result page and
' runs btnSub_Click for the first enabled sub button. The tile handlers switch psMain pages,
' resize mtpLeft and swap panels, and mtiResult_Click attaches the shared btnSub_Click handler
' once. CheckPatientList reads LPBASE and LPIRESULT through My_SELECT and writes grouped rows into
' sprList2.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModComSpread


Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Private Sub frmLPMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Flag As Boolean = False
        Dim CurDate As String

        ' The date is formatted as yyyyMMdd so that the year is characters 1 to 4 and the month
        ' characters 5 to 6, which is how the next two lines extract them.
        CurDate = Date.Now.ToString("yyyyMMdd")

        Dim sToYY As String = Microsoft.VisualBasic.Left(CurDate, 4)
        Dim sToMM As String = Microsoft.VisualBasic.Mid(CurDate, 5, 2)

        Call modComSpread.SpreadSetCursor(Me)

        ' Index 0 and index 1 of cmbJogun are the two criteria sets; the rest of this code chooses
        ' between them only by index.
        cmbJogun.Items.Add("01 2018년 7차 기준")
        cmbJogun.Items.Add("02 2019년 2주기 기준")


        ' From the current year 2019 on, the criteria are fixed at index 1 and the user cannot
        ' change them.
        If sToYY >= "2019" Then
            cmbJogun.SelectedIndex = 1
            cmbJogun.Enabled = False
        Else
            cmbJogun.SelectedIndex = 0
        End If

        LabelX5.ForeColor = Color.Blue
        LabelX4.ForeColor = Color.Red

        If _ocsChart <> "" Then Me.Text = Me.Text & "(" & _ocsChart & ")"
        Label10.Text = Me.Handle

        lblInfo22.Text = ""

        ' Environment.GetCommandLineArgs includes the executable path as its first element, so a
        ' count below 2 means the program was started with no arguments.
        i = Environment.GetCommandLineArgs.Count

        If i < 2 Then
            Call cmbYY1.Items.Clear()
            ' Year choices run from ten years before the current year to three after, 14 entries,
            ' with the current year preselected; cmbYY2, cmbYear and SearchYearBox use the same
            ' range.
            For i = 10 To 1 Step -1
                cmbYY1.Items.Add(Val(sToYY) - i)
            Next
            For i = 0 To 3
                cmbYY1.Items.Add(Val(sToYY) + i)
            Next
            cmbYY1.Text = sToYY

            For i = 1 To 12
                cmbMM1.Items.Add(i)
            Next
            cmbMM1.Text = sToMM
            Call cmbYY2.Items.Clear()
            For i = 10 To 1 Step -1
                cmbYY2.Items.Add(Val(sToYY) - i)
            Next
            For i = 0 To 3
                cmbYY2.Items.Add(Val(sToYY) + i)
            Next
            cmbYY2.Text = sToYY

            For i = 1 To 12
                cmbMM2.Items.Add(i)
            Next
            cmbMM2.Text = sToMM

            psMain.SelectedPage = PageSliderPage1
            LabelX2.ForeColor = Color.White
            ' Without arguments the load stops here, leaving the user on the first page with the
            ' pickers filled, and none of the argument-driven steps below run.
            Exit Sub
        Else
            ' With arguments, the criteria follow the year of _ocsSymd rather than today, and the
            ' string comparison works because both sides are four-digit years. cmbJogun stays
            ' disabled if the current year already disabled it, and in mode "D" the load ends
            ' after this choice.
            If Microsoft.VisualBasic.Left(_ocsSymd, 4) >= "2019" Then
                cmbJogun.SelectedIndex = 1
            Else
                cmbJogun.SelectedIndex = 0
            End If

        End If

        ' Outside mode "D", the criteria panel is hidden, and a failed Ixnenex_Send ends the
        ' application before anything is shown.
        If OcsMode <> "D" Then
            pnlJogun.Visible = False
            psMain.SelectedPage = PageSliderPage3
            If Ixnenex_Send(_ocsSymd, _ocsChart) = False Then
                Application.Exit()
                Exit Sub
            End If

            pnlGood.Visible = True
            psMain.SelectedPage = PageSliderPage3
            sTabMain.SelectedTabIndex = 0

            ' Flag keeps ButtonVisible's result: True shows the data and opens the result page,
            ' False leads to the message box and exit below.
            Flag = ButtonVisible()
            If Flag = True Then
                GoodData_Display1(_ocsSymd, _ocsChart)
                Call mtiResult_Click(sender, e)
                ' These are set after mtiResult_Click, which resets both boxes to the current year
                ' and month; in the reverse order the search period would not follow _ocsSymd.
                SearchYearBox.Text = Microsoft.VisualBasic.Left(_ocsSymd, 4)
                SearchMonthBox.Text = Microsoft.VisualBasic.Mid(_ocsSymd, 5, 2)

                ' Only the first enabled button in this fixed order is run, passed as sender so
                ' btnSub_Click receives that button; if none is enabled, nothing runs.
                If btnSubList.Enabled = True Then
                    btnSub_Click(btnSubList, e)
                ElseIf btnSub991.Enabled = True Then
                    btnSub_Click(btnSub991, e)
                ElseIf btnSub992.Enabled = True Then
                    btnSub_Click(btnSub992, e)
                ElseIf btnSub993.Enabled = True Then
                    btnSub_Click(btnSub993, e)
                ElseIf btnSub994.Enabled = True Then
                    btnSub_Click(btnSub994, e)
                ElseIf btnSub995.Enabled = True Then
                    btnSub_Click(btnSub995, e)
                ElseIf btnSub11.Enabled = True Then
                    btnSub_Click(btnSub11, e)
                ElseIf btnSub2.Enabled = True Then
                    btnSub_Click(btnSub2, e)
                ElseIf btnSub996.Enabled = True Then
                    btnSub_Click(btnSub996, e)
                ElseIf btnSub12.Enabled = True Then
                    btnSub_Click(btnSub12, e)
                ElseIf btnSubGrade3.Enabled = True Then
                    btnSub_Click(btnSubGrade3, e)
                ElseIf btnsubGrade4.Enabled = True Then
                    btnSub_Click(btnsubGrade4, e)
                End If

            End If

            ' With Flag False an information message is shown and the application exits without
            ' showing the form's data.
            If Flag = False Then
                MsgBox("장기요양 점검표에 오류가 없는걸로 확인 되었습니다.", vbInformation + vbOKOnly, "예시 시스템 (주)")
                Application.Exit()
                Exit Sub
            End If

        End If


    End Sub

    ''' <summary>
    ''' Opens the fourth page with the 135-pixel left pane and the result panel hidden, after
    ''' blanking earlier results in sprGood.
    ''' </summary>
    Private Sub mtiTong_Click(sender As Object, e As EventArgs) Handles mtiTong.Click
        Dim i As Integer
        Dim CurDate As String = Date.Now.ToString("yyyyMMdd")
        Dim sToYY As String = Microsoft.VisualBasic.Left(CurDate, 4)

        lblInfo22.Text = ""

        ' One range assignment per sheet clears columns 2 through 13 on every row of both sheets 0
        ' and 1, leaving columns 0 and 1 untouched.
        For i = 0 To 1
            With sprGood.Sheets(i)
                .Cells(0, 2, .RowCount - 1, 13).Text = ""
            End With
        Next

        pnlGoodSub.Visible = False
        psMain.SelectedPage = PageSliderPage4

        iPnlResult.Visible = False
        mtpLeft.Width = 135
        cmbYear.Items.Clear()
        For i = 10 To 1 Step -1
            cmbYear.Items.Add(Val(sToYY) - i)
        Next
        For i = 0 To 3
            cmbYear.Items.Add(Val(sToYY) + i)
        Next
        cmbYear.Text = sToYY
        ' chk2019 is checked here only when the current year is exactly "2019"; in other years its
        ' existing state decides, with sheet 1 active when it is checked and sheet 0 otherwise.
        If sToYY = "2019" Then
            chk2019.Checked = True
        End If

        If sToYY = "2019" Or chk2019.CheckState = CheckState.Checked Then
            sprGood.ActiveSheetIndex = 1
        Else
            sprGood.ActiveSheetIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Set once mtiResult_Click has attached btnSub_Click to the twelve sub buttons; without it,
    ''' each further click of mtiResult would attach another copy, and a single button click would
    ''' run btnSub_Click once per copy.
    ''' </summary>
    Private _subHandlersAdded As Boolean = False

    ''' <summary>
    ''' Opens the third page with the wider 255-pixel left pane, shows sprList2 in place of sprList,
    ''' and resets the search year and month to today.
    ''' </summary>
    Private Sub mtiResult_Click(sender As Object, e As EventArgs) Handles mtiResult.Click
        Dim i As Integer
        Dim CurDate As String = Date.Now.ToString("yyyyMMdd")
        Dim sToYY As String = Microsoft.VisualBasic.Left(CurDate, 4)
        Dim sToMM As String = Microsoft.VisualBasic.Mid(CurDate, 5, 2)

        lblInfo22.Text = ""
        psMain.SelectedPage = PageSliderPage3

        SearchYearBox.Items.Clear()

        For i = 10 To 1 Step -1
            SearchYearBox.Items.Add(Val(sToYY) - i)
        Next
        For i = 0 To 3
            SearchYearBox.Items.Add(Val(sToYY) + i)
        Next
        SearchYearBox.Text = sToYY

        SearchMonthBox.Items.Clear()
        For i = 1 To 12
            SearchMonthBox.Items.Add(i)
        Next
        SearchMonthBox.Text = sToMM
        mtpLeft.Width = 255
        iPnlResult.Visible = True
        sprList.Visible = False
        sprList2.Visible = True

        Call ButtonVisible()

        If Not _subHandlersAdded Then
            AddHandler btnSubList.Click, AddressOf btnSub_Click
            AddHandler btnSub11.Click, AddressOf btnSub_Click
            AddHandler btnSub12.Click, AddressOf btnSub_Click
            AddHandler btnSub2.Click, AddressOf btnSub_Click
            AddHandler btnSub991.Click, AddressOf btnSub_Click
            AddHandler btnSub992.Click, AddressOf btnSub_Click
            AddHandler btnSub993.Click, AddressOf btnSub_Click
            AddHandler btnSub994.Click, AddressOf btnSub_Click
            AddHandler btnSub995.Click, AddressOf btnSub_Click
            AddHandler btnSub996.Click, AddressOf btnSub_Click
            AddHandler btnSubGrade3.Click, AddressOf btnSub_Click
            AddHandler btnsubGrade4.Click, AddressOf btnSub_Click
            _subHandlersAdded = True
        End If

        ' ButtonVisible is evaluated again here instead of reusing the earlier call; in mode "I" a
        ' False result closes the application.
        If ButtonVisible() = False And OcsMode = "I" Then
            Application.Exit()
            Exit Sub
        End If

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Returns to the first page and restores the narrow 135-pixel left pane with the result panel
    ''' hidden.
    ''' </summary>
    Private Sub mtiSend_Click(sender As Object, e As EventArgs) Handles mtiSend.Click
        psMain.SelectedPage = PageSliderPage1
        iPnlResult.Visible = False
        mtpLeft.Width = 135

        lblInfo22.Text = ""

    End Sub
    Private Sub MetroTileItem1_Click(sender As Object, e As EventArgs)
        mtpSend.Visible = True
    End Sub

    Private Sub SuperTabControlPanel2_Click(sender As Object, e As EventArgs) Handles SuperTabControlPanel2.Click

    End Sub

    ''' <summary>
    ''' Rebuilds sprList2 with one group for each LPBASE entry of index 'B' and lb_visible '0' that
    ''' has LPIRESULT rows in the month chosen in SearchYearBox and SearchMonthBox.
    ''' </summary>
    Private Sub CheckPatientList()
        Dim sSql As String = ""
        ' Month text "3" becomes "03", so the key is the four-digit year followed by two month
        ' digits, matched against the start of lr_symd through LIKE.
        Dim sYyMm As String = SearchYearBox.Text & Format(Val(SearchMonthBox.Text), "00")
        Dim tempKey As String = ""
        Dim i As Integer = 0
        Dim j As Long = 0

        Dim dt As DataTable, dt1 As DataTable

        sSql = " SELECT * FROM LPBASE "
        sSql = sSql & " WHERE lb_index ='B' "
        sSql = sSql & " AND lb_visible = '0' "
        sSql = sSql & " ORDER by lb_index, lb_index2 "

        dt1 = My_SELECT(LocalDbConnection, sSql, Setup.OcsDatabaseName)

        ' When LPBASE returns no rows, the grid is not cleared and keeps its previous content.
        If dt1.Rows.Count > 0 Then
            With sprList2.ActiveSheet
                .RowCount = 0
            End With

            For Each row As DataRow In dt1.Rows
                sSql = " SELECT * FROM LPIRESULT "
                ' Each value goes through MySqlHelper.EscapeString before it is placed inside a
                ' quoted SQL literal.
                sSql = sSql & " WHERE lr_index ='" & MySqlHelper.EscapeString(row.Item("lb_index") & "") & "' "
                sSql = sSql & " AND lr_index2 ='" & MySqlHelper.EscapeString(row.Item("lb_index2") & "") & "' "
                sSql = sSql & " AND lr_symd like '" & MySqlHelper.EscapeString(sYyMm) & "%' "
                sSql = sSql & " ORDER BY lr_chart, lr_symd, lr_index, lr_index2 "

                dt = My_SELECT(LocalDbConnection, sSql, Setup.OcsDatabaseName)

                If dt.Rows.Count > 0 Then
                    For Each row1 As DataRow In dt.Rows
                        With sprList2.ActiveSheet
                            .RowCount = j + 1
                            ' A new group starts when lr_index and lr_index2 together differ from
                            ' tempKey; because & binds tighter than <>, the two trimmed values are
                            ' joined before the comparison.
                            If tempKey = "" Or (tempKey <> Trim(row1.Item("lr_index")) & Trim(row1.Item("lr_index2"))) Then
                                ' Every group after the first moves down one row, which leaves a
                                ' blank row between groups.
                                If tempKey <> "" Then

                                    j = j + 1
                                    .RowCount = j + 1
                                End If
                                ' Each group begins with a two-row header at rows j and j+1,
                                ' written by SpreadHeaderSetting_1. Both rows get the blue
                                ' TitleColor style, with the first row left-aligned and the second
                                ' centered, and j then moves past them to the first data row.
                                Call SpreadHeaderSetting_1(Trim(row1.Item("lr_index")), Trim(row1.Item("lr_index2")), sprList2, j)
                                Dim style As New FarPoint.Win.Spread.NamedStyle("TitleColor")
                                style.BackColor = Color.Blue
                                sprList2.NamedStyles.Add(style)

                                .Cells(j, 0, j, .ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Left

                                .Cells(j + 1, 0, j + 1, .ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Center
                                .Cells(j, 0, j + 1, .ColumnCount - 1).VerticalAlignment = CellVerticalAlignment.Center
                                .Cells(j, 0, j + 1, .ColumnCount - 1).StyleName = "TitleColor"
                                sprList2.Refresh()
                                j = j + 2

                                .RowCount = j + 1
                                ' The numbering in column 0 restarts at 1 for each group.
                                i = 1
                                tempKey = Trim(row1.Item("lr_index")) & Trim(row1.Item("lr_index2"))
                            End If

                            .Cells(j, 0).Value = i
                            .Cells(j, 1).Value = row1.Item("lr_chart") & ""
                            .Cells(j, 2).Value = row1.Item("lr_suname") & ""
                            ' An eight-digit lr_symd value is shown with dashes after its fourth
                            ' and sixth digits by the "0000-00-00" pattern.
                            .Cells(j, 3).Value = Format(Val(row1.Item("lr_symd")), "0000-00-00")
                            ' Columns 5 and 6 hold the group key untrimmed, and column 4 is not
                            ' written by this loop.
                            .Cells(j, 5).Value = row1.Item("lr_index")
                            .Cells(j, 6).Value = row1.Item("lr_index2")
                            Call RowHeightFit(sprList2, j)
                            i = i + 1
                            sprList2.Refresh()
                        End With
                    Next
                End If
                dt = Nothing
            Next

        End If
        dt1 = Nothing

    End Sub

End Class
