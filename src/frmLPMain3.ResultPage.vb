' Builds the results page of the main form. It enables the result buttons whose categories have
' rows in LPIRESULT for the searched period, and it fills sprList2 with the list a button chooses.
' It can print that list, and it shows the base description of a clicked list row. The shared
' field ResultBtn records the last list chosen in btnSub_Click. btnSearch_Click reruns
' ButtonVisible and then replays that choice, and btnPrint_Click_1 reads ResultBtn to pick a print
' title. Query text is built by concatenation, with single quotes doubled in values taken from
' text.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Sets the names and visibility of sprGoodSub's three sheets for row R of the active sprGood
    ''' tab. Sheet 0 names the group evaluated and sheet 1 the patients who fall out of it. Sheet 2
    ''' is shown only for the diabetes rows (R = 3 on tab 0, R = 1 on tab 1) and is hidden for every
    ''' other listed row. An R outside the listed cases, or a tab other than 0 or 1, leaves all
    ''' names and visibility as they were.
    ''' </summary>
    Private Sub SprGoodSub_SheetName(ByVal R As Integer)
        Select Case sprGood.ActiveSheetIndex
            Case 0 ' 노인대상자
                Select Case R
                    Case 0
                        sprGoodSub.Sheets(0).SheetName = "65세이상 입원환자"
                        sprGoodSub.Sheets(1).SheetName = "MMSE검사 미실시 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 1
                        sprGoodSub.Sheets(0).SheetName = "고위험군"
                        sprGoodSub.Sheets(1).SheetName = "유치도뇨관 미삽입환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 2
                        sprGoodSub.Sheets(0).SheetName = "저위험군"
                        sprGoodSub.Sheets(1).SheetName = "유치도뇨관 미삽입환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 3
                        sprGoodSub.Sheets(0).SheetName = "당뇨환자"
                        sprGoodSub.Sheets(1).SheetName = "HbA1c검사 미실시 환자"
                        sprGoodSub.Sheets(2).Visible = True
                        sprGoodSub.Sheets(2).SheetName = "당뇨상병X"
                    Case 4
                        sprGoodSub.Sheets(0).SheetName = "해당 월 평가 환자"
                        sprGoodSub.Sheets(1).SheetName = "체중 측정 안한 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 5
                        sprGoodSub.Sheets(0).SheetName = "치매환자군"
                        sprGoodSub.Sheets(1).SheetName = "ADL 감퇴 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 6
                        sprGoodSub.Sheets(0).SheetName = "치매환자제외군"
                        sprGoodSub.Sheets(1).SheetName = "ADL 감퇴 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 7
                        sprGoodSub.Sheets(0).SheetName = "저위험군"
                        sprGoodSub.Sheets(1).SheetName = "요실금 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 8
                        sprGoodSub.Sheets(0).SheetName = "고위험군"
                        sprGoodSub.Sheets(1).SheetName = "욕창이 새로 생긴 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 9
                        sprGoodSub.Sheets(0).SheetName = "저위험군"
                        sprGoodSub.Sheets(1).SheetName = "욕창이 새로 생긴 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 10
                        sprGoodSub.Sheets(0).SheetName = "고위험군"
                        sprGoodSub.Sheets(1).SheetName = "욕창이 악화 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 11
                        sprGoodSub.Sheets(0).SheetName = "치매환자군"
                        sprGoodSub.Sheets(1).SheetName = "방밖 나오기 악화 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 12
                        sprGoodSub.Sheets(0).SheetName = "치매환자제외군"
                        sprGoodSub.Sheets(1).SheetName = "방밖 나오기 악화 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 13
                        sprGoodSub.Sheets(0).SheetName = "고위험군"
                        sprGoodSub.Sheets(1).SheetName = "욕창 개선 환자"
                        sprGoodSub.Sheets(2).Visible = False
                End Select
            ' The second tab has its own row order, so the same labels can sit under a different
            ' R. For example, the MMSE pair is row 0 on both tabs, but the diabetes pair moves
            ' from row 3 to row 1.
            Case 1
                Select Case R
                    Case 0
                        sprGoodSub.Sheets(0).SheetName = "65세이상 입원환자"
                        sprGoodSub.Sheets(1).SheetName = "MMSE검사 미실시 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 1
                        sprGoodSub.Sheets(0).SheetName = "당뇨환자"
                        sprGoodSub.Sheets(1).SheetName = "HbA1c검사 미실시 환자"
                        sprGoodSub.Sheets(2).Visible = True
                        sprGoodSub.Sheets(2).SheetName = "당뇨상병X"
                    Case 2
                        sprGoodSub.Sheets(0).SheetName = "고위험군"
                        sprGoodSub.Sheets(1).SheetName = "유치도뇨관 미삽입환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 3
                        sprGoodSub.Sheets(0).SheetName = "저위험군"
                        sprGoodSub.Sheets(1).SheetName = "유치도뇨관 미삽입환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 4
                        sprGoodSub.Sheets(0).SheetName = "요실금환자"
                        sprGoodSub.Sheets(1).SheetName = "배뇨훈련 미실시환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 5
                        sprGoodSub.Sheets(0).SheetName = "전월,당월 체중측정 환자"
                        sprGoodSub.Sheets(1).SheetName = "체중감소환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 6
                        sprGoodSub.Sheets(0).SheetName = "고위험군"
                        sprGoodSub.Sheets(1).SheetName = "욕창이 새로 생긴 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 7
                        sprGoodSub.Sheets(0).SheetName = "저위험군"
                        sprGoodSub.Sheets(1).SheetName = "욕창이 새로 생긴 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 8
                        sprGoodSub.Sheets(0).SheetName = "전월,당월평가 환자"
                        sprGoodSub.Sheets(1).SheetName = "욕창 개선 아닌 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 9
                        sprGoodSub.Sheets(0).SheetName = "전월 중등도이상의 통증환자"
                        sprGoodSub.Sheets(1).SheetName = "통증 개선 아닌 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 10
                        sprGoodSub.Sheets(0).SheetName = "전월,당월평가 환자"
                        sprGoodSub.Sheets(1).SheetName = "ADL 개선 아닌 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 11
                        sprGoodSub.Sheets(0).SheetName = "전월,당월평가 환자"
                        sprGoodSub.Sheets(1).SheetName = "ADL유지 되지 않은 환자"
                        sprGoodSub.Sheets(2).Visible = False
                    Case 12
                        sprGoodSub.Sheets(0).SheetName = "해당월 입원중인 환자"
                        sprGoodSub.Sheets(1).SheetName = "181일이하 입원 환자"
                        sprGoodSub.Sheets(2).Visible = False
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Only hides the detail panel; sprGoodSub keeps its sheets and names for the next time it is
    ''' shown.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        pnlGoodSub.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the setup form modally, centred over this form; the method returns only after that
    ''' form closes.
    ''' </summary>
    Private Sub mtiSetup_Click(sender As Object, e As EventArgs) Handles mtiSetup.Click
        Dim objSetup As New frmSetup
        objSetup.StartPosition = FormStartPosition.CenterParent
        objSetup.ShowDialog(Me)
    End Sub

    '2021-07-30
    '해당 차트에 따른 버튼 활성화 변경
    Private Function ButtonVisible() As Boolean
        ' Every result button is disabled first, so a button stays off unless a matching
        ' lr_index/lr_index2 pair is found for the period. The return value is True when at least
        ' one row comes back and False when none does.
        Dim sQuery As String = ""
        Dim dt As DataTable = Nothing
        Dim Result As Boolean = True
        btnSubList.Enabled = False
        btnSub11.Enabled = False
        btnSub12.Enabled = False
        btnSub2.Enabled = False
        btnSubGrade.Enabled = False
        btnSub991.Enabled = False
        btnSub992.Enabled = False
        btnSub993.Enabled = False
        btnSub994.Enabled = False
        btnSub995.Enabled = False
        btnSub996.Enabled = False
        sQuery = " SELECT DISTINCT lr_index, lr_index2 FROM LPIRESULT "
        ' With an OCS chart set, rows are limited to that chart and to the year-month prefix taken
        ' from the first six characters of _ocsSymd. Otherwise the year box text is followed by
        ' the month padded to two digits, so month 7 gives the pattern year text, then 07, then %.
        If _ocsChart <> "" Then
            sQuery = sQuery & " WHERE lr_chart = '" & Replace(_ocsChart, "'", "''") & "'  "
            sQuery = sQuery & " AND lr_symd like '" & Replace(Strings.Left(_ocsSymd, 6), "'", "''") & "%' "
        Else '일반적인 평가일 경우
            sQuery = sQuery & " WHERE lr_symd like '" & Replace(SearchYearBox.Text, "'", "''") & Format(Val(SearchMonthBox.Text), "00") & "%' "
        End If
        sQuery = sQuery & " ORDER BY lr_index, lr_index2 "

        dt = My_SELECT(modLPInspect.LocalDbConnection, sQuery, modLPInspect.Setup.OcsDatabaseName)
        ' Rows are DISTINCT and ordered, so a repeated category only re-enables the same button.
        ' An lr_index outside the listed cases, or an lr_index2 outside the handled numbers,
        ' enables nothing.
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Select Case dr("lr_index")
                    ' All eleven letter categories share one button, the combined mismatch list.
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K"
                        btnSubList.Enabled = True
                    Case "1"
                        ' Val turns lr_index2 into a number, so text such as 01 still matches 1
                        ' and unreadable text becomes 0. The 99 branch below uses CInt, which
                        ' raises an error for values it cannot convert instead of returning 0.
                        Select Case Val(dr("lr_index2"))
                            Case 1
                                btnSub11.Enabled = True
                            Case 2
                                btnSub12.Enabled = True
                        End Select
                    Case "2"
                        btnSub2.Enabled = True
                    ' Categories 3 and 4 share the single grade button.
                    Case "3", "4"
                        btnSubGrade.Enabled = True
                    Case "99"
                        Select Case CInt(dr("lr_index2"))
                            Case 1
                                '와상 환자 ADL
                                btnSub991.Enabled = True
                            Case 2
                                '발열 환자
                                btnSub992.Enabled = True
                            Case 3
                                '정맥/경관 영양 환자 리스트
                                btnSub993.Enabled = True
                            Case 4
                                'MMSE 검사 기간이 경과한 환자 리스트
                                btnSub994.Enabled = True
                            Case 5
                                'HbA1c 검사 기간이 경과한 환자 리스트
                                btnSub995.Enabled = True
                            Case 6
                                '혼수 환자의 정맥/경관 영양 리스트
                                btnSub996.Enabled = True
                        End Select
                End Select
            Next
        Else
            ' Repeats the resets made at the top. The False result reports that no result rows
            ' exist for the period; btnSearch_Click calls this function without reading it.
            btnSubList.Enabled = False
            btnSub11.Enabled = False
            btnSub12.Enabled = False
            btnSub2.Enabled = False
            btnSubGrade.Enabled = False
            btnSub991.Enabled = False
            btnSub992.Enabled = False
            btnSub993.Enabled = False
            btnSub994.Enabled = False
            btnSub995.Enabled = False
            btnSub996.Enabled = False
            Result = False
        End If
        dt = Nothing
        Return Result
    End Function

    ''' <summary>
    ''' Shared handler for the result buttons, with no Handles clause of its own. It moves the page
    ''' slider to PageSliderPage3 and stores a code in ResultBtn so btnSearch_Click can replay the
    ''' list and btnPrint_Click_1 can title it. It then fills sprList2. The upper-cased control
    ''' Name, not the caption, decides which list is loaded.
    ''' </summary>
    Private Sub btnSub_Click(sender As Object, e As EventArgs)
        Dim btn As DevComponents.DotNetBar.ButtonItem = CType(sender, ButtonItem)
        Dim Index As Integer = 0
        Dim Index2 As Integer = 0

        psMain.SelectedPage = PageSliderPage3

        Select Case UCase(btn.Name.ToString())
            Case "BTNSUBLIST"
                ResultBtn = 1
                sprList.Visible = False
                sprList2.Visible = True
                lblinfo.Text = "평가표 불일치 환자 리스트입니다."

                ' The mismatch list empties sprList2 first. It then calls GradeRaizeList once per
                ' letter category A to K, in letter order, each time with 0 as the second argument
                ' and the same sprList2.
                sprList2.ActiveSheet.RowCount = 0

                GradeRaizeList("A", 0, sprList2)
                GradeRaizeList("B", 0, sprList2)
                GradeRaizeList("C", 0, sprList2)
                GradeRaizeList("D", 0, sprList2)
                GradeRaizeList("E", 0, sprList2)
                GradeRaizeList("F", 0, sprList2)
                GradeRaizeList("G", 0, sprList2)
                GradeRaizeList("H", 0, sprList2)
                GradeRaizeList("I", 0, sprList2)
                GradeRaizeList("J", 0, sprList2)
                GradeRaizeList("K", 0, sprList2)
            Case "BTNSUB991"
                '와상 환자 ADL
                ResultBtn = 3
                ' Each remaining case maps its button to a ResultBtn code and to the
                ' lr_index/lr_index2 pair that ButtonVisible checks for that button. For example,
                ' btnSub993 gives ResultBtn 5 with the pair 99 and 3.
                Index = 99
                Index2 = 1
            Case "BTNSUB992"
                '발열 환자
                ResultBtn = 4
                Index = 99
                Index2 = 2
            Case "BTNSUB993"
                '정맥/경관 영양 환자 리스트
                ResultBtn = 5
                Index = 99
                Index2 = 3
            Case "BTNSUB994"
                'MMSE 검사 기간이 경과한 환자 리스트
                ResultBtn = 6
                Index = 99
                Index2 = 4
            Case "BTNSUB995"
                'HbA1c 검사 기간이 경과한 환자 리스트
                ResultBtn = 7
                Index = 99
                Index2 = 5
            Case "BTNSUB11"
                '욕창 평가가 전월과 불일치 하는 환자 리스트
                ResultBtn = 8
                Index = 1
                Index2 = 1
            Case "BTNSUB2"
                '체중 감소로 판단 되어지는 환자 리스트
                ResultBtn = 9
                Index = 2
                Index2 = 1
            Case "BTNSUB996"
                '혼수 환자의 정맥/경관 영양 리스트
                ResultBtn = 10
                Index = 99
                Index2 = 6
            Case "BTNSUB12"
                '피부문제 관련 환자 리스트
                ResultBtn = 11
                Index = 1
                Index2 = 2
            ' The two grade lists pass their category, 3 or 4, with a second index of 0. Their
            ' codes 23 and 24 are the values btnSearch_Click maps back to btnSubGrade3 and
            ' btnsubGrade4.
            Case "BTNSUBGRADE3"
                '의료 고도로 상향 가능한 환자 리스트
                ResultBtn = 23
                Index = 3
                Index2 = 0
            Case "BTNSUBGRADE4"
                '의료 중도로 상향 가능한 환자 리스트
                ResultBtn = 24
                Index = 4
                Index2 = 0
            ' An unrecognised name leaves Index and Index2 at 0 and ResultBtn unchanged, and still
            ' reaches the GradeRaizeList call below.
            Case Else

        End Select

        ' Every button except the mismatch list loads one category into sprList2 through a single
        ' GradeRaizeList call with the pair chosen above.
        If UCase(btn.Name.ToString()) <> "BTNSUBLIST" Then
            sprList.Visible = False
            sprList2.Visible = True
            GradeRaizeList(Index, Index2, sprList2)
        End If
        ' Cuts the column count to the last column holding data plus one. For example, data
        ' through column index 7 leaves 8 columns, so trailing empty columns drop out of the view
        ' and the printout.
        With sprList2.ActiveSheet
            .ColumnCount = .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
        End With
    End Sub

    Private Sub sprGood_CellClick(sender As Object, e As CellClickEventArgs) Handles sprGood.CellClick

    End Sub

    ''' <summary>
    ''' Refreshes the button states for the current year, month or chart, then reruns the last list
    ''' the user opened, so changing the period reloads the same list. ResultBtn 2, 0 or any
    ''' unlisted value reruns nothing. The call passes the button object itself, so btnSub_Click
    ''' matches on that button's Name.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ButtonVisible()
        Select Case ResultBtn
            Case 1
                btnSub_Click(btnSubList, e)
            Case 3
                '와상 환자  ADL
                btnSub_Click(btnSub991, e)
            Case 4
                '발열 환자 리스트
                btnSub_Click(btnSub992, e)
            Case 5
                '정맥/경관 영양 환자 리스트
                btnSub_Click(btnSub993, e)
            Case 6
                'MMSE 검사 기간이 경과한 환자 리스트
                btnSub_Click(btnSub994, e)
            Case 7
                'HbA1c 검사 기간이 경과한 환자 리스트
                btnSub_Click(btnSub995, e)
            Case 8
                '욕창 관련 평가가 전월과 불일치 하는 환자 리스트
                btnSub_Click(btnSub11, e)
            Case 9
                '체중 감소로 판단 되어지는 환자 리스트
                btnSub_Click(btnSub2, e)
            Case 10
                '혼수 환자의 정맥/경관 영양 리스트
                btnSub_Click(btnSub996, e)
            Case 11
                '피부문제 관련 환자 리스트
                btnSub_Click(btnSub12, e)
            Case 23
                '의료 고도로 상향 가능한 환자 리스트
                btnSub_Click(btnSubGrade3, e)
            Case 24
                '의료 중도로 상향 가능한 환자 리스트
                btnSub_Click(btnsubGrade4, e)
            Case 2

        End Select
    End Sub

    ''' <summary>
    ''' Has an empty body and no Handles clause, so nothing runs here.
    ''' </summary>
    Private Sub btnSub992_Click(sender As Object, e As EventArgs)

    End Sub

    '2018-06-16
    '프린트 자료화( 출력)
    Private Sub btnPrint_Click_1(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Asks for confirmation, then picks a title from ResultBtn and builds a two-part print
        ' header. It prints sprList2 scaled to fit one page wide.
        Dim Ans As Integer
        Dim MonthText As String, StrToday As String
        Dim sLP As String = ""
        Dim sColumn As String = ""
        Dim sLR As String = ""
        Dim sLR2 As String = ""
        Dim sPage As String = ""
        Dim sTitle As String = ""
        Dim Spd As FpSpread = Nothing


        Ans = MsgBox("출력하시겠습니까?", vbYesNo + vbDefaultButton1, "가람시스템 (주)")
        If Ans = vbNo Then Exit Sub

        ' MonthText joins the year box text with the two-digit month, and StrToday is today's date
        ' as yyyy-MM-dd; both appear in the header.
        MonthText = SearchYearBox.Text & "년  " & Format(Val(SearchMonthBox.Text), "00") & "월 "
        StrToday = Format(Today(), "yyyy-MM-dd")


        '이후 값들도
        Select Case ResultBtn
            Case 1
                '평가표 불일치 환자 리스트입니다.
                sTitle = "【평가표 불일치 리스트】"

                ' For the mismatch list, columns 4 and 5 of sprList_Sheet1 are hidden before
                ' printing and made visible again after printing, so the screen layout comes back
                ' as it was.
                With sprList_Sheet1
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                End With

                Spd = sprList2
            Case 3
                '와상 환자  ADL
                sTitle = "【와상 환자  ADL 리스트】"
                Spd = sprList2
            Case 4
                '발열 환자 리스트
                sTitle = "【발열 환자 리스트】"
                Spd = sprList2
            Case 5
                '정맥/경관 영양 환자 리스트
                sTitle = "【정맥/경관 영양 환자 리스트】"
                Spd = sprList2
            Case 6
                'MMSE 검사 기간이 경과한 환자 리스트
                sTitle = "【MMSE 검사 기간이 경과한 환자 리스트】"
                Spd = sprList2
            Case 7
                'HbA1c 검사 기간이 경과한 환자 리스트
                sTitle = "【HbA1c 검사 기간이 경과한 환자 리스트】"
                Spd = sprList2
            Case 8
                '욕창 관련 평가가 전월과 불일치 하는 환자 리스트
                sTitle = "【욕창 관련 평가가 전월과 불일치 하는 환자 리스트】"
                Spd = sprList2
            Case 9
                '체중 감소로 판단 되어지는 환자 리스트
                sTitle = "【체중 감소로 판단 되어지는 환자 리스트】"
                Spd = sprList2
            Case 10
                '혼수 환자의 정맥/경관 영양 리스트
                sTitle = "【혼수 환자의 정맥/경관 영양 리스트】"
                Spd = sprList2
            Case 11
                '피부문제 관련 환자 리스트
                sTitle = "【피부문제 관련 환자 리스트】"
                Spd = sprList2
            Case 23
                '의료 고도로 상향 가능한 환자 리스트
                sTitle = "【 의료 고도로 상향 가능한 환자 리스트】"
                Spd = sprList2
            Case 24
                '의료 중도로 상향 가능한 환자 리스트
                sTitle = "【 의료 중도로 상향 가능한 환자 리스트】"
                Spd = sprList2
            Case 2

        End Select
        ' Only the ResultBtn values with a case above set Spd. For 0, 2 or any other value, Spd
        ' stays Nothing and the method leaves without printing.
        If Spd Is Nothing Then Exit Sub

        ' The header strings use Spread print codes: /c, /l and /r align text, /fn, /fz and /fb
        ' set font name, size and bold, /n breaks a line and /p inserts the page number. sLR is
        ' the centred title line. sLR2 puts the print date on the left, then after blank lines the
        ' month in the centre and the page number on the right.
        sColumn = "/c/fn""돋움""/fz""15""/fb1/fu1/fs1"
        sLP = "/l/fn""돋움""/fz""10""/fb1/fu0/fk0/fs2"
        sLR = sColumn & "/f1/c" & sTitle & "/fz""15"" /n"
        sLR2 = sLP & "/f2/l출력일자 : " & StrToday & "/fz""15"" /n/n/n/n/c ♠ 해당월 : " & MonthText & "/f2/r#Page : /p/fz""15"" /n /n"
        With Spd.ActiveSheet
            .PrintInfo.Header = sLR + sLR2
            .PrintInfo.Orientation = PrintOrientation.Portrait
            .PrintInfo.UseMax = True
            .PrintInfo.PrintType = PrintType.All
            ' These smart-print page limits are overwritten below with 1 wide and 1000 tall, and
            ' those later values are the ones in force when printing.
            .PrintInfo.SmartPrintPagesWide = -1
            .PrintInfo.SmartPrintPagesTall = 999
            .PrintInfo.Margin.Left = 10
            .PrintInfo.Margin.Right = 0
            .PrintInfo.Margin.Top = 50
            .PrintInfo.Margin.Bottom = 10
            Dim ctrlSpreadPrintItem1 As SmartPrintRulesCollection
            ctrlSpreadPrintItem1 = New SmartPrintRulesCollection()
            ' The scale rule lets the sheet shrink from full size down to 0.3 in steps of 0.01, so
            ' a wide list is reduced until it fits the single page width set next.
            ctrlSpreadPrintItem1.Add(New ScaleRule(ResetOption.Current, 1.0, 0.3, 0.01))
            .PrintInfo.SmartPrintRules = ctrlSpreadPrintItem1
            .PrintInfo.SmartPrintPagesWide = 1
            .PrintInfo.SmartPrintPagesTall = 1000
            .PrintInfo.UseSmartPrint = True

            ' A new empty sheet is added to Spd. A serialized copy of sheet 0 is then loaded into
            ' objsheet, which replaces the reference but does not put the copy into Spd.Sheets.
            Dim objsheet As New SheetView
            Spd.Sheets.Add(objsheet)
            objsheet = FarPoint.Win.Serializer.LoadObjectXml(GetType(SheetView), FarPoint.Win.Serializer.GetObjectXml(Spd.Sheets(0), "CopySheet"), "CopySheet")

            ' SafePrint receives the spread and sheet index 0. RemoveAt(1) then removes the sheet
            ' at index 1, which is the one added above when sprList2 starts with a single sheet.
            Spd.SafePrint(Spd, 0)
            Spd.Sheets.RemoveAt(1)
            ' Restores the two columns hidden for the mismatch list, after printing.
            If ResultBtn = 1 Then
                With sprList_Sheet1
                    .Columns(4).Visible = True
                    .Columns(5).Visible = True

                End With
            End If
        End With


    End Sub

    ''' <summary>
    ''' Shows in lblinfo the lpbase comment and info for the clicked row's category, read from
    ''' columns 1 and 2 of sprList2. The label is cleared first, so it stays empty when no lpbase
    ''' row matches.
    ''' </summary>
    Private Sub sprList2_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList2.CellClick
        Dim Row As Long = e.Row
        Dim Col As Long = e.Column
        Dim sQuery As String = ""
        Dim sIndex1 As String = ""
        Dim sIndex2 As String = ""
        Dim dt As DataTable = Nothing

        lblinfo.Text = ""

        With sprList2.ActiveSheet
            sIndex1 = .Cells(Row, 1).Text
            sIndex2 = .Cells(Row, 2).Text
        End With

        sQuery = ""
        sQuery = " SELECT lb_comment, lb_info FROM lpbase "
        sQuery = sQuery & " WHERE lb_index = '" & Replace(sIndex1, "'", "''") & "' "
        ' The second index is padded to two digits, so a cell showing 3 is compared as 03.
        ' Non-numeric cell text becomes 00 through Val.
        sQuery = sQuery & " AND lb_index2 = '" & Format(Val(sIndex2), "00") & "' "
        dt = My_SELECT(modLPInspect.LocalDbConnection, sQuery, modLPInspect.Setup.OcsDatabaseName)
        If dt.Rows.Count > 0 Then
            ' Appending an empty string turns a DBNull field into empty text before Trim. The
            ' comment and the info are placed on separate lines.
            lblinfo.Text = Trim(dt.Rows(0)("lb_comment") & "") & vbCrLf & Trim(dt.Rows(0)("lb_info") & "")
        End If
        dt = Nothing

    End Sub

    ''' <summary>
    ''' Moves the page slider to PageSliderPage2, while the result buttons move it to
    ''' PageSliderPage3.
    ''' </summary>
    Private Sub mtiList_Click(sender As Object, e As EventArgs) Handles mtiList.Click
        psMain.SelectedPage = PageSliderPage2
    End Sub

    Private Sub CheckedListBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckedListBox1.MouseClick

    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged

    End Sub

    Private Sub sprGoodSub_CellClick(sender As Object, e As CellClickEventArgs) Handles sprGoodSub.CellClick

    End Sub
End Class
