' Computes long-term care quality-indicator flags for each selected assessment row of LPILIST and
' writes them to LPIGOOD2. GoodData_Insert selects the rows, then for each one clears the shared
' GoodR record, loads the same chart's previous-month row through PrevLtcdrgSeek, and calls check
' functions. Each check returns a small result code, which the caller maps to a
' numerator/denominator pair on GoodR. Extra indicators and alternative checks apply when the Symd
' argument starts with 2019 or Jogun is 2. SqlText escapes text placed into the concatenated SQL,
' and MMSE_Nai_Check shows how a result code can carry a value after its leading digit.
Imports jalveNex.modLPInspect

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Makes one REPLACE statement per selected LPILIST row, running on the calling thread and
    ''' reporting progress through lblInfo2. Gubun "2" selects a whole period by Symd prefix; any
    ''' other Gubun filters by exact chart and Symd.
    ''' </summary>
    Public Sub GoodData_Insert(Gubun As String, Optional Chart As String = "", Optional Symd As String = "")

'gubun 1 => 1단계 확인 ( 진행중 )
'gubun 2 => 2단계 확인 ( 진행 완료 )
'gubun 3 => 2단계 진행

        Dim SQL As String = ""
        Dim SQL2 As String = ""
        Dim sDT As DataTable
        Dim wCnt As Integer = 0
        Dim chkCnt As Integer = 0

        Dim iTotCnt As Integer = 0
        Dim iOkcnt As Integer = 0
        Dim chk_yosil As Integer
        Dim chk_yecha As Integer
        Dim chk_gaesun As Integer

        Dim sDT2 As DataTable

        Dim Prev1_body_adl As String = ""
        Dim Prev2_body_adl As String = ""
        Dim Prev3_body_adl As String = ""

        SQL = "SELECT count(*) as cnt  FROM LPILIST "
        ' With Gubun "2", Symd is a LIKE prefix, so a four-character year or a six-character
        ' year-month matches every ll_symd in that period. Otherwise the chart clause opens the
        ' WHERE and an exact Symd match is appended with AND.
        If Gubun = "2" Then
            SQL &= " WHERE ll_symd LIKE '" & SqlText(Symd) & "%' "
        Else
            If Chart <> "" Then SQL &= " WHERE ll_chart  = '" & SqlText(Chart) & "' "
            If Symd <> "" Then SQL &= " AND ll_symd = '" & SqlText(Symd) & "' "
        End If
        ' Rows with ll_status1 'D' are dropped in every mode, and chkAnaly chooses between rows
        ' whose ll_status2 is 'OK' and rows whose ll_status2 is 'R'.
        SQL &= " AND ll_status1 <> 'D' "

        If chkAnaly.Checked = True Then
            SQL &= " AND ll_status2 = 'OK' "
        Else
            SQL &= " AND ll_status2 = 'R' "
        End If

        sDT = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If sDT.Rows.Count > 0 Then
            iTotCnt = sDT.Rows.Count
        End If

        sDT = Nothing

        ' Repeats the filter of the count query above, so both builders must change together or
        ' the two queries stop describing the same rows.
        SQL = "SELECT * FROM LPILIST "
        If Gubun = "2" Then
            SQL &= " WHERE ll_symd LIKE '" & SqlText(Symd) & "%' "
        Else
            If Chart <> "" Then SQL &= " WHERE ll_chart  = '" & SqlText(Chart) & "' "
            If Symd <> "" Then SQL &= " AND ll_symd = '" & SqlText(Symd) & "' "
        End If
        SQL &= " AND ll_status1 <> 'D' "

        If chkAnaly.Checked = True Then
            SQL &= " AND ll_status2 = 'OK' "
        Else
            SQL &= " AND ll_status2 = 'R' "
        End If

        sDT = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If sDT.Rows.Count > 0 Then

            For Each dR As DataRow In sDT.Rows
                chkCnt += 1
                lblInfo2.Text = "장기요양 환자평가표 데이터 분석 1단계 진행중....... (" & dR("ll_chart") & ") "

                ' GoodR is shared by every row, and many Select Case branches below leave fields
                ' untouched. Without this reset, a code such as 3 from Yokchang_Yakwha_HL_Check
                ' would carry the previous patient's YcHi pair into this row's insert.
                Call GoodDataRecordClear()

                With GoodR
                    .Chart = dR("ll_chart")
                    .IbYmd = dR("ll_ibymd")
                    .Symd = dR("ll_symd")
                    .Wymd = dR("ll_wymd")
                    .Suname = dR("ll_suname")
                    .Adl = dR("ll_adl")

                    ' Returns Nothing when the chart has no row in the previous calendar month.
                    ' That value is handed unchanged to every check that takes sDT2.
                    sDT2 = PrevLtcdrgSeek(.Chart, .IbYmd, .Symd) ' 전월 입력정보 SEEK

                    '1. 신체기능 향상 영역
                    ' 1 - 수급자 : 입소 전 기능이 심하게 악화되거나 입소 후 기능 저하 되었는지의 여부를
                    .skok = Patient_Group(.Chart, .Symd)

                    ' 1 - 1. 인지 : 인지상태 악화

                    iOkcnt = MMSE_Nai_Check(dR)

                    ' The result is read as text: its first character is the code and the
                    ' remaining characters are the test date. For example, 1 followed by an
                    ' eight-digit date gives a nine-digit number; Left gives "1" and Mid from
                    ' position 2 gives the date back. A plain 1, made from an empty date, gives an
                    ' empty .mmse.
                    Select Case Strings.Left(iOkcnt, 1)
                        Case "1" ' 분모, 분자 1
                            .mmse = Mid(iOkcnt, 2) ' 20181220 추가
                            .mmse_n = 1
                            .mmse_d = 1
                        Case "2" ' 분모 1
                            .mmse = ""
                            .mmse_n = 0
                            .mmse_d = 1
                        Case "3", "9" '0 제외
                            .mmse = ""
                            .mmse_n = 0
                            .mmse_d = 0
                    End Select

                    '배회 위험행동 연속 3개월 이상 보이는 경우
                    Select Case donyo_HL_Check(dR)
                        ' Codes 1 and 2 fill only the high pair and codes 3 and 4 fill only the
                        ' low pair. Code 9 zeroes both, and any other code leaves the zeros set by
                        ' GoodDataRecordClear.
                        Case 1
                            .DnHiNumerator = 1
                            .DnHiDenominator = 1
                        Case 2
                            .DnHiNumerator = 0
                            .DnHiDenominator = 1
                        Case 3
                            .DnLowNumerator = 1
                            .DnLowDenominator = 1
                        Case 4
                            .DnLowNumerator = 0
                            .DnLowDenominator = 1
                        Case 9
                            .DnLowNumerator = 0
                            .DnLowDenominator = 0
                            .DnHiNumerator = 0
                            .DnHiDenominator = 0
                    End Select


                    'HbA1c 검사 :  7.0% 이상 (검사일)
                    'HbA1c 검사 : 수치 없음.  ' 0 추가 20181220
                    iOkcnt = HbA1c_Run_Check(dR)
                    ' Uses the same leading-digit encoding as the MMSE check, so on code "1" the
                    ' digits after the first one are stored in .Hba1c.
                    Select Case Strings.Left(iOkcnt, 1)
                        Case "1" ' 분모, 분자 1
                            .Hba1c = Mid(iOkcnt, 2) ' 20181220 추가
                            .Hba1cNumerator = 1
                            .Hba1cDenominator = 1
                        Case "2" ' 분모 1
                            .Hba1c = ""
                            .Hba1cNumerator = 0
                            .Hba1cDenominator = 1
                        Case "3"
                            .Hba1c = ""
                            .Hba1cNumerator = 0
                            .Hba1cDenominator = 3
                        Case "9" '0 제외
                            .Hba1c = ""
                            .Hba1cNumerator = 0
                            .Hba1cDenominator = 0
                    End Select

                    ' 1. 수급자 : 체중 1.2kg 이상의 체중변화
                    Select Case Weight_Check(dR)
                        ' Code 1 counts the row in both numerator and denominator, code 2 only in
                        ' the denominator, and code 9 excludes it.
                        Case 1
                            .BodyWeightNumerator = 1
                            .BodyWeightDenominator = 1
                        Case 2
                            .BodyWeightNumerator = 0
                            .BodyWeightDenominator = 1
                        Case 9
                            .BodyWeightNumerator = 0
                            .BodyWeightDenominator = 0
                    End Select

                    ' 1-1. 신체기능 저하 : ADL 총점 4점 증가
                    '신체기능 저하 :   ADL 총점 3점 증가
                    Select Case ADL_Check(dR, sDT2, .skok)
                        ' The result is split into two indicators: codes 1 and 2 fill the AdlDw
                        ' pair and codes 3 and 4 fill the AdlDwExt pair. Codes 9 and 10 exclude
                        ' the row from both.
                        Case 1
                            .AdlDwNumerator = 1
                            .AdlDwDenominator = 1
                        Case 2
                            .AdlDwNumerator = 0
                            .AdlDwDenominator = 1
                        Case 3
                            .AdlDwExtNumerator = 1
                            .AdlDwExtDenominator = 1
                        Case 4
                            .AdlDwExtNumerator = 0
                            .AdlDwExtDenominator = 1
                        Case 9, 10
                            .AdlDwNumerator = 0
                            .AdlDwDenominator = 0
                            .AdlDwExtNumerator = 0
                            .AdlDwExtDenominator = 0
                    End Select


                    '2. 질 높은 일상생활
                    '2 - 수급자 : 입소 시 대비 개선율(입소 시 욕창 3이상, 요실금 상, 타인 전적 도움)
                    ' 요실금 개선 2018년 버전
                    '그이전은 yosil_HL_Check 사용

                    If Strings.Left(Symd, 4) = "2019" Or Jogun = 2 Then
                        ' The year test reads the method's Symd argument, not the row's ll_symd.
                        ' When Symd is empty, which is possible outside Gubun "2", only Jogun = 2
                        ' selects the 2019 check.
                        chk_yosil = Yosil_HL_Check_2019(dR)
                    Else
                        chk_yosil = Yosil_HL_Check(dR)
                    End If
                    Select Case chk_yosil
                        ' Only code 3 adds to the numerator, code 4 adds only to the denominator,
                        ' and codes 1, 2 and 9 exclude the row.
                        Case 3
                            .yosil_n = 1 '개선
                            .yosil_d = 1
                        Case 4
                            .yosil_n = 0 '유지 , 악화
                            .yosil_d = 1
                        Case 1, 2, 9
                            .yosil_n = 0 '전적 Or 요실금 있슴
                            .yosil_d = 0
                    End Select


                    '2 - 수급자 : 입소 시 대비 개선율(욕창 발생)
                    chk_yecha = Yokchang_New_HL_Check(dR, sDT2) ' ll_c1_a 코드3 이상
                    ' Codes 9 and 10 assign nothing, so both pairs keep the zeros from
                    ' GoodDataRecordClear and the row is excluded.
                    Select Case chk_yecha
                        Case 1
                            .NycHiNumerator = 1
                            .NycHiDenominator = 1
                        Case 2
                            .NycHiNumerator = 0
                            .NycHiDenominator = 1
                        Case 3
                            .nyclow_n = 1
                            .nyclow_d = 1
                        Case 4
                            .nyclow_n = 0
                            .nyclow_d = 1
                        Case 9, 10
                    End Select

                    ' 2 - 수급자 : 욕창발생
                    chk_yecha = Yokchang_Yakwha_HL_Check(dR, sDT2) ' 욕창발생
                    ' Only codes 1 and 2 set the YcHi pair; the empty cases 3, 4 and 9 rely on the
                    ' earlier reset for zeros.
                    Select Case chk_yecha
                        Case 1
                            .YcHiNumerator = 1
                            .YcHiDenominator = 1
                        Case 2
                            .YcHiNumerator = 0
                            .YcHiDenominator = 1
                        Case 3
                        Case 4
                        Case 9
                    End Select


                    ' 4 - 수급자 : 입소 시 대비 개선율(퇴소 시 향상 또는 현상유지)
                    chk_gaesun = OutYakha_sk_Check(dR, sDT2, .skok)
                    ' Codes 1 and 2 fill the OutDw pair and codes 3 and 4 fill the OutDwExt pair.
                    ' Code 9 relies on the reset to exclude the row.
                    Select Case chk_gaesun
                        Case 1
                            .OutDwNumerator = 1
                            .OutDwDenominator = 1
                        Case 2
                            .OutDwNumerator = 0
                            .OutDwDenominator = 1
                        Case 3
                            .OutDwExtNumerator = 1
                            .OutDwExtDenominator = 1
                        Case 4
                            .OutDwExtNumerator = 0
                            .OutDwExtDenominator = 1
                        Case 9
                    End Select


                    ' Chooses the ulcer-improvement check by the same Symd-argument-or-Jogun rule
                    ' used for the continence check.
                    If Strings.Left(Symd, 4) = "2019" Or Jogun = 2 Then
                        chk_gaesun = Yokchang_Geaseon_HL_Check_2019(dR, sDT2)
                    Else
                        chk_gaesun = Yokchang_Geaseon_HL_Check(dR, sDT2)
                    End If

                    Select Case chk_gaesun
                        Case 1 '개선
                            .OkycNumerator = 1
                            .OkycDenominator = 1
                        Case 2 '유지
                            .OkycNumerator = 0
                            .OkycDenominator = 1
                        ' Codes 3 and 4, like any unlisted code, keep the reset zeros, which gives
                        ' the same result as the explicit 9 and 10 branch.
                        Case 3, 4
                        Case 9, 10 ' RAI.DB AND OUT
                            .OkycNumerator = 0
                            .OkycDenominator = 0
                    End Select


                    ''''' 2019년 항목 추가
                    If Strings.Left(Symd, 4) = "2019" Or Jogun = 2 Then
                        ' 2. 질높은 일상생활

                        ' 1. 체중 감소율 5% 이상  저체중 과체중 제외
                        Select Case PrevWeightCheck05(dR, sDT2, Prev1_body_adl, Prev2_body_adl, Prev3_body_adl)
                            ' The three Prev body variables are declared once before the loop and
                            ' passed for every row. Any code other than 1 or 2 excludes the row
                            ' from the weight-loss rate.
                            Case 1
                                .down5_n = 1
                                .down5_d = 1
                            Case 2
                                .down5_n = 0
                                .down5_d = 1
                            Case Else
                                .down5_n = 0
                                .down5_d = 0
                        End Select

                        ' 2. 통증 개선율
                        Select Case Pain_Geaseon_Check(dR, sDT2)
                            ' Codes 3, 9 and 10 exclude the row from the pain-improvement rate;
                            ' only code 1 adds to its numerator.
                            Case 1
                                .pain_n = 1
                                .pain_d = 1
                            Case 2
                                .pain_n = 0
                                .pain_d = 1
                            Case 3, 9, 10
                                .pain_n = 0
                                .pain_d = 0
                        End Select

                        ' 3-1. 입소 시 대비 신체기능 상태 유지율
                        Select Case ADL_Check_2019(dR, sDT2, .skok)
                            ' Codes 1 to 6 all set both denominators to 1, so the two ADL rates
                            ' are computed over the same rows. Codes 2 and 5 set only the Geaseon
                            ' numerator, codes 3 and 6 set only the Ug numerator, and codes 1 and
                            ' 4 set neither.
                            Case 1
                                .adl2019_Geaseon_n = 0
                                .adl2019_Geaseon_d = 1
                                .Adl2019UgNumerator = 0
                                .Adl2019UgDenominator = 1
                            Case 2
                                .adl2019_Geaseon_n = 1
                                .adl2019_Geaseon_d = 1
                                .Adl2019UgNumerator = 0
                                .Adl2019UgDenominator = 1
                            Case 3
                                .adl2019_Geaseon_n = 0
                                .adl2019_Geaseon_d = 1
                                .Adl2019UgNumerator = 1
                                .Adl2019UgDenominator = 1
                            Case 4
                                .adl2019_Geaseon_n = 0
                                .adl2019_Geaseon_d = 1
                                .Adl2019UgNumerator = 0
                                .Adl2019UgDenominator = 1
                            Case 5
                                .adl2019_Geaseon_n = 1
                                .adl2019_Geaseon_d = 1
                                .Adl2019UgNumerator = 0
                                .Adl2019UgDenominator = 1
                            Case 6
                                .adl2019_Geaseon_n = 0
                                .adl2019_Geaseon_d = 1
                                .Adl2019UgNumerator = 1
                                .Adl2019UgDenominator = 1
                            Case 9, 10
                                .adl2019_Geaseon_n = 0
                                .adl2019_Geaseon_d = 0
                                .Adl2019UgNumerator = 0
                                .Adl2019UgDenominator = 0
                        End Select

                        ' 5. 입원일수 330일 이상
                        Select Case IbwonIlsu_Check(dR, .Ibilsu)
                            ' .Ibilsu is handed to the check and is later written as its own
                            ' column next to its numerator and denominator.
                            Case 1
                                .Ibilsu_n = 1
                                .Ibilsu_d = 1
                            Case 2
                                .Ibilsu_n = 0
                                .Ibilsu_d = 1
                            Case 9
                                .Ibilsu_n = 0
                                .Ibilsu_d = 0
                        End Select

                    End If

                    ''''''''


                    SQL2 = " REPLACE INTO "
                    ' The VALUES list is positional, so its order must match the LPIGOOD2 column
                    ' order exactly. Row text fields pass through SqlText, the older pairs are
                    ' written as bare numbers, and the 2019 fields are written as quoted literals.
                    SQL2 &= " LPIGOOD2 VALUES ( '" & SqlText(.Chart) & "', '" & SqlText(.IbYmd) & "', '" & SqlText(.Symd) & "', '" & SqlText(.Wymd) & "', '" & SqlText(.Suname) & "', '" & SqlText(.Adl) & "', "

                    SQL2 &= " " & .AdlDwNumerator & ", " & .AdlDwDenominator & ", " & .AdlDwExtNumerator & ", " & .AdlDwExtDenominator & ", " & .adlup_n & ", " & .adlup_d & ", "
                    SQL2 &= " '" & .mmse & "', " & .mmse_n & ", " & .mmse_d & ", " & .yosil_n & ", " & .yosil_d & ", " & .DnHiNumerator & ", " & .DnHiDenominator & ", "
                    SQL2 &= " " & .DnLowNumerator & ", " & .DnLowDenominator & ", " & .YcHiNumerator & ", " & .YcHiDenominator & ", " & .NycHiNumerator & ", " & .NycHiDenominator & ", " & .nyclow_n & ", "
                    SQL2 &= " " & .nyclow_d & ", " & .OkycNumerator & ", " & .OkycDenominator & ", '" & .Hba1c & "', " & .Hba1cNumerator & ", " & .Hba1cDenominator & ", " & .BodyWeightNumerator & ", "
                    SQL2 &= " " & .BodyWeightDenominator & ", " & .OutDwNumerator & ", " & .OutDwDenominator & ", " & .OutDwExtNumerator & ", " & .OutDwExtDenominator & ",   "
                    SQL2 &= " '" & .down5_n & "', '" & .down5_d & "', '" & .pain_n & "', '" & .pain_d & "', '" & .adl2019_Geaseon_n & "' ,'" & .adl2019_Geaseon_d & "',  "
                    SQL2 &= " '" & .Adl2019UgNumerator & "', '" & .Adl2019UgDenominator & "', '" & .Ibilsu & "', '" & .Ibilsu_n & "', '" & .Ibilsu_d & "'   )"

                    ' REPLACE INTO replaces an existing row that clashes on a primary or unique
                    ' key. If the table has such a key, rerunning the analysis for the same record
                    ' overwrites its indicators instead of adding a second row.
                    Call My_EXECUTE(LocalDbConnection, SQL2, Setup.OcsDatabaseName)

                    ' The loop blocks the UI thread, so the label must be repainted explicitly for
                    ' the chart number set above to appear.
                    lblInfo2.Refresh()

                End With

            Next
        End If

        sDT = Nothing

    End Sub

    ''' <summary>
    ''' Finds the latest LPILIST row for the chart in the calendar month before Symd and returns
    ''' that one-row table, or Nothing when there is none. Ibymd is accepted but not used in the
    ''' query.
    ''' </summary>
    Private Function PrevLtcdrgSeek(Chart As String, Ibymd As String, Symd As String) As DataTable

        Dim SQL As String = ""
        Dim sDT As DataTable
        ' Val removes any non-numeric tail, and the format mask turns a yyyyMMdd number into
        ' yyyy-MM-dd text for parsing. AddMonths then moves back one month and clamps the day, so
        ' a 31st becomes the last day of a shorter previous month.
        Dim PrevY As DateTime = DateTime.Parse(Format(Val(Symd), "0000-00-00"))

        PrevY = PrevY.AddMonths(-1)

        SQL = "SELECT * FROM LPILIST "
        SQL &= " WHERE  ll_chart = '" & SqlText(Chart) & "' "
        ' The six-character year-month prefix comes from PrevY.ToString() with hyphens removed. It
        ' is correct only when the current culture writes dates starting with year, month and day
        ' separated by hyphens.
        SQL &= " AND ll_symd like '" & Strings.Left(Replace(PrevY.ToString(), "-", ""), 6) & "%' "
        ' Newest first with LIMIT 1 keeps a single row even when the month holds several
        ' assessments; unlike the main query, ll_status1 and ll_status2 are not filtered.
        SQL &= " ORDER BY ll_symd DESC LIMIT 1"

        sDT = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)

        If sDT.Rows.Count = 0 Then
            PrevLtcdrgSeek = Nothing
        Else
            PrevLtcdrgSeek = sDT
        End If

    End Function

    ''' <summary>
    ''' Makes text fit inside a single-quoted SQL literal: backslashes are doubled for servers that
    ''' treat them as escapes, and quotes are doubled, so O'Neil becomes O''Neil. Nothing is turned
    ''' into an empty string.
    ''' </summary>
    Private Shared Function SqlText(Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Resets every GoodR field to empty or zero. GoodData_Insert calls it before each row so that
    ''' unset indicators read as excluded (0/0).
    ''' </summary>
    Private Sub GoodDataRecordClear()

        With GoodR
            .Chart = ""
            .IbYmd = ""
            .Symd = ""
            .Wymd = ""
            .Suname = ""
            .Adl = ""

            .skok = 0
            .AdlDwNumerator = 0
            .AdlDwDenominator = 0
            .AdlDwExtNumerator = 0
            .AdlDwExtDenominator = 0
            .adlup_n = 0
            .adlup_d = 0

            .mmse = ""
            .mmse_n = 0
            .mmse_d = 0

            .yosil_n = 0
            .yosil_d = 0

            .DnHiNumerator = 0
            .DnHiDenominator = 0
            .DnLowNumerator = 0
            .DnLowDenominator = 0

            .YcHiNumerator = 0
            .YcHiDenominator = 0
            .NycHiNumerator = 0
            .NycHiDenominator = 0

            .nyclow_n = 0
            .nyclow_d = 0
            .OkycNumerator = 0
            .OkycDenominator = 0

            .Hba1c = ""
            .Hba1cNumerator = 0
            .Hba1cDenominator = 0

            .BodyWeightNumerator = 0
            .BodyWeightDenominator = 0

            .OutDwNumerator = 0
            .OutDwDenominator = 0
            .OutDwExtNumerator = 0
            .OutDwExtDenominator = 0

            .down5_n = 0
            .down5_d = 0
            .pain_n = 0
            .pain_d = 0

            .adl2019_Geaseon_n = 0
            .adl2019_Geaseon_d = 0
            .Adl2019UgNumerator = 0
            .Adl2019UgDenominator = 0

            .Ibilsu = 0
            .Ibilsu_n = 0
            .Ibilsu_d = 0

        End With

    End Sub

    ''' <summary>
    ''' Result codes: 3 means the row is outside the target group, 9 means an excluded patient, 2
    ''' means denominator only, and 1 means counted. Code 1 may have the test date appended after
    ''' its digit, and the caller splits the two apart again.
    ''' </summary>
    Private Function MMSE_Nai_Check(dR As DataRow) As Integer
        ' Only rows with ll_gubun "1" and an ll_nai of 65 or more reach the exclusion tests; all
        ' other rows return 3.
        If dR("ll_gubun") = "1" And Val(dR("ll_nai")) >= 65 Then
            If Strings.Left(dR("ll_symd"), 4) < "2015" Then
                ' Before 2015, ll_b1 = 1 excludes the row, and so does an ll_b2 of 1 or 2 together
                ' with ll_k1_h = 1.
                If dR("ll_b1") = 1 And dR("ll_d1") >= 4 And dR("ll_d2") >= 4 And dR("ll_d3") >= 4 And dR("ll_d4") >= 4 And dR("ll_d5") >= 4 And dR("ll_d6") >= 4 And
                    dR("ll_d7") >= 4 And dR("ll_d8") >= 4 And dR("ll_d9") >= 4 And dR("ll_d3") >= 4 And dR("ll_d10") >= 4 Then
                    Return 9
                ElseIf dR("ll_b1") = 1 Or ((dR("ll_b2") = "1" Or dR("ll_b2") = "2") And dR("ll_k1_h") = 1) Then
                    Return 9
                End If
            Else
                If Strings.Left(dR("ll_symd"), 4) >= "2015" Then
                    ' From 2015, either ll_b1 = 1 or ll_k1_h = 1 alone is enough to exclude the
                    ' row.
                    If dR("ll_b1") = 1 Or dR("ll_k1_h") = 1 Then Return 9
                End If
            End If
            ' From 2019 (or when Jogun = 2) the score (ll_c6_b1) must be 0 to 30 and the test date
            ' (ll_c6_b2) non-empty, otherwise the result is 2. Earlier years return the date
            ' unchecked, and an empty date gives plain 1.
            If dR("ll_c6_a") = "1" Then ' 2019
                If Strings.Left(dR("ll_symd"), 4) >= "2019" Or Jogun = 2 Then
                    If dR("ll_c6_b1") >= "0" And dR("ll_c6_b1") <= "30" And dR("ll_c6_b2") <> "" Then
                        Return 1 & dR("ll_c6_b2")
                    Else
                        Return 2
                    End If
                Else
                    ' Before 2019 without Jogun = 2, the date is appended unchecked.
                    Return 1 & dR("ll_c6_b2")
                End If
            Else
                ' An ll_c6_a other than "1" keeps the row in the denominator with a zero
                ' numerator.
                Return 2
            End If
        Else
            Return 3
        End If

    End Function

End Class
