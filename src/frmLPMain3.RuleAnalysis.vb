' Runs a rule analysis over the monthly assessment rows and stores one result row per patient for
' each rule that fires. AnalysisData_Insert reads the visible rules from LPBASE and first deletes
' the earlier LPIRESULT rows in scope. For each rule it selects the matching LPILIST rows and, for
' groups 1 and 2, first checks them against last month. It then has AnalysisValueConv fill the
' shared ConvR record and writes that record with REPLACE INTO. ConvR must be cleared and given
' the patient keys before AnalysisValueConv runs, because that sub writes only the columns and
' InsOk flag its rule uses.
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
    ''' Gubun "2" analyses the whole month given by the first six characters of Symd; any other
    ''' Gubun limits the work to one chart and assessment date. The return value is empty unless a
    ''' 99/04 or 99/05 row was stored, and then it holds the reminder lines for the caller to show.
    ''' </summary>
    Function AnalysisData_Insert(ByVal Gubun As String, Optional ByVal Chart As String = "", Optional ByVal Symd As String = "") As String
        Dim SQL As String = ""
        Dim strExc As String = ""

        Dim fg As String = ""
        Dim ft As String = ""
        Dim chn As String = ""

        Dim dT As DataTable
        Dim dT2 As DataTable

        ' Collects the reminders across all rules and rows; 99/04 sets it and 99/05 appends to it,
        ' and the ORDER BY on lb_index2 makes 04 come before 05.
        Dim RtnInfo As String = ""

        Dim YY As String = ""
        Dim IX1 As String = ""

        ' Used only as the denominator of the progress text; it counts the same rows the next
        ' query returns.
        Dim TotList As Integer = 0

        Dim JinCnt As Integer = 0

        Dim xOkCheck As Boolean = True

        ' Receives last month's pressure-sore counts for the group 1 check; AnalysisValueConv
        ' makes the same call again for its own copy.
        Dim Aix(3) As Integer

        SQL = "SELECT count(*) as cnt FROM LPBASE "
        SQL += " WHERE lb_visible = '0' "
        dT = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)
        If dT.Rows.Count > 0 Then TotList = CInt(dT.Rows(0)("cnt"))
        dT = Nothing

        ' lb_index is the rule group (YY) and lb_index2 the item in it (IX1); the order fixes
        ' which rule writes first and when each reminder is added.
        SQL = "SELECT * FROM LPBASE "
        SQL += " WHERE lb_visible = '0' "
        SQL += " ORDER BY lb_index, lb_index2 "
        dT = My_SELECT(LocalDbConnection, SQL, Setup.OcsDatabaseName)
        If dT.Rows.Count > 0 Then
            ' Old results in the same scope are removed once, before any rule runs, so that a rule
            ' that no longer fires leaves no stale row behind. Nothing is deleted when no rule is
            ' visible.
            strExc = " DELETE FROM LPIRESULT "
            If Gubun = "2" Then
                strExc += " WHERE lr_symd LIKE '" & SqlText(Microsoft.VisualBasic.Left(Symd, 6)) & "%' "
            Else
                If Chart <> "" Then strExc += " WHERE lr_chart = '" & SqlText(Chart) & "' "
                If Symd <> "" Then strExc += " AND lr_symd = '" & SqlText(Symd) & "' "
            End If
            My_EXECUTE(LocalDbConnection, strExc, Setup.OcsDatabaseName)

            For Each dR As DataRow In dT.Rows
                ' DoEvents keeps the form responsive and lets the progress label repaint during
                ' the long loop.
                System.Windows.Forms.Application.DoEvents()
                JinCnt += 1
                lblInfo3.Text = "장기요양 환자평가표 분석 2단계 진행 중...... " & JinCnt & " / " & TotList

                YY = dR("lb_index")
                IX1 = dR("lb_index2")

                ' The row filter repeats the scope used by the delete above, so that only the rows
                ' just cleared are rebuilt.
                strExc = "SELECT * FROM LPILIST "
                If Gubun = "2" Then
                    strExc += " WHERE ll_symd LIKE '" & SqlText(Microsoft.VisualBasic.Left(Symd, 6)) & "%' "
                Else
                    If Chart <> "" Then strExc += " WHERE ll_chart  = '" & SqlText(Chart) & "' "
                    If Symd <> "" Then strExc += " AND ll_symd = '" & SqlText(Symd) & "' "
                End If

                ' Rows whose ll_status1 is 'D' are left out of every rule.
                strExc += " AND ll_status1 <> 'D' "

                ' lb_sql is a condition stored with the rule and pasted into the WHERE clause as
                ' it is, so it must be valid SQL over LPILIST columns.
                If dR("lb_sql") <> "" Then
                    strExc += " AND (" & dR("lb_sql") & " )"
                End If
                ' Groups 3 and 4 look only at rows whose ll_sucode has a second character above 2
                ' or 3. For example, a code whose second character is 3 is read by group 3 and not
                ' by group 4.
                Select Case YY
                    Case "3"
                        strExc += " AND mid(ll_sucode,2,1) > 2 "

                    Case "4"
                        strExc += " AND mid(ll_sucode,2,1)  > 3"
                End Select
                ' The checkbox chooses which rows are analysed, those with ll_status2 'OK' or
                ' those with 'R'.
                If chkAnaly.Checked Then
                    strExc += " AND ll_status2 = 'OK' "
                Else
                    strExc += " AND ll_status2 = 'R' "
                End If

                dT2 = My_SELECT(LocalDbConnection, strExc, Setup.OcsDatabaseName)
                If dT2.Rows.Count > 0 Then
                    For Each dR2 As DataRow In dT2.Rows
                        ' Last month's assessment for the same chart and admission date, passed on
                        ' so that AnalysisValueConv can compare with it.
                        Dim dTLP As DataTable = PrevLtcdrgSeek(dR2("ll_chart"), dR2("ll_ibymd"), dR2("ll_symd"))

                        ' Groups 1 and 2 skip a row at once when the previous-month check fails;
                        ' every other group goes straight on to the conversion.
                        If YY = "1" Then
                            xOkCheck = PrevYokchangCount(dR2, Aix)

                        ElseIf YY = "2" Then
                            xOkCheck = PrevWeightCheck(dR2, dTLP, fg, ft, chn)
                        Else
                            xOkCheck = True
                        End If

                        If xOkCheck = True Then
                            ' Clears the record and sets the patient keys first, because
                            ' AnalysisValueConv fills only the columns its rule uses and may
                            ' switch InsOk off.
                            ConvRecodeClear()
                            ConvR.Chart = dR2("ll_chart").ToString()
                            ConvR.Suname = dR2("ll_suname").ToString()
                            ConvR.Symd = dR2("ll_symd").ToString()
                            ConvR.AdmitDate = dR2("ll_ibymd").ToString()

                            ' Only the first six characters of Symd are passed, which is the
                            ' month.
                            AnalysisValueConv(YY, IX1, dR2, dTLP, Microsoft.VisualBasic.Left(Symd, 6))

                            ' C items 1 to 7 are written under the shared item code "00", while
                            ' the real item number still goes into the next field from lb_index2.
                            ' C items 8 and 9 keep their own code.
                            If YY = "C" And Val(IX1) < 8 Then IX1 = "00"
                            With ConvR
                                If .InsOk Then
                                    ' REPLACE INTO writes a new row or overwrites the row that has
                                    ' the same key, so running the analysis again updates results
                                    ' instead of adding duplicates.
                                    SQL = " REPLACE INTO LPIRESULT "
                                    SQL += " VALUES ( '" & SqlText(.Chart) & "', '" & SqlText(.AdmitDate) & "', '" & SqlText(.Symd) & "', '" & YY & "', '" & IX1 & "', '" & dR("lb_index2") & "', '" & SqlText(.Suname) & "', "
                                    SQL += " '" & SqlText(.Col1) & "', '" & SqlText(.Col2) & "', '" & SqlText(.Col3) & "', '" & SqlText(.Col4) & "', '" & SqlText(.Col5) & "', '" & SqlText(.Col6) & "', '" & SqlText(.Col7) & "',  '" & SqlText(.Col8) & "', "
                                    SQL += " '" & SqlText(.Col9) & "', '" & SqlText(.Col10) & "', '" & SqlText(.Col11) & "', '" & SqlText(.Col12) & "', '" & SqlText(.Col13) & "', '" & SqlText(.Col14) & "', '" & SqlText(.Col15) & "' )  "
                                    My_EXECUTE(LocalDbConnection, SQL, Setup.OcsDatabaseName)

                                    ' A stored 99/04 row adds the MMSE date reminder and a stored
                                    ' 99/05 row adds the HbA1C one. Both are only added when the
                                    ' row was actually written.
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

                            ' Restores IX1 after the "00" rewrite so that the next row of the same
                            ' rule starts from the real item number again.
                            If YY = "C" And Val(IX1) < 9 Then IX1 = dR("lb_index2")
                        End If
                    Next
                End If
                dT2 = Nothing
                lblInfo3.Refresh()
            Next
        End If
        dT = Nothing

        ' The return value is empty when no reminder rule produced a row.
        Return RtnInfo
    End Function

    ''' <summary>
    ''' Fills ConvR.Col1 to Col15 for the rule (YY, IX1) and the LPILIST row dR2: Col n holds this
    ''' patient's value for the rule's caption lb_coln, in the words that frmDetail.ValueSelected
    ''' reads back ("O"/"X" for an item done or not, dates as yyyymmdd). A value that makes the rule
    ''' fire starts with "R", which GradeRaizeList shows in red; columns that ValueSelected compares
    ''' exactly or as numbers never carry it. dTLP is the previous month's assessment
    ''' (PrevLtcdrgSeek). InsOk turns False where the rule does not hold after comparing with the
    ''' previous month. Rules without a case here keep their columns empty.
    ''' </summary>
    Private Sub AnalysisValueConv(ByVal YY As String, ByVal IX1 As String, ByVal dR2 As DataRow, ByVal dTLP As DataTable, ByVal Ym As String)
        Dim strYN() As String = {"아니오", "예", "확인불가"}
        ' B reads these four words exactly.
        Dim strE() As String = {"조절할수 있음", "가끔 실금", "자주 실금", "조절 못함"}
        ' E item 3 reads its first word with a space.
        Dim strE3() As String = {"조절할 수 있음", "가끔 실금", "자주 실금", "조절 못함"}
        ' C reads these labels with InStr, so each keeps its score in parentheses.
        Dim strC1() As String = {"정상(0)", "이상있음(1)", "확인불가(2)"}
        Dim strC2() As String = {"합리적 의사 결정(0)", "의사결정의 어려움(1)", "다소 손상됨(2)", "심하게 손상됨(3)"}
        Dim strC3() As String = {"이해시킴(0)", "대부분 이해시킴(1)", "가끔 이해시킴(2)", "전혀 이해시키지 못함(3)"}
        Dim strC5() As String = {"없음", "가끔(1일)", "자주(2일이상)", "매우 자주(매일)"}
        Dim strH4a() As String = {"없음", "1-25%", "26-50%", "51-75%", "76-100%"}
        Dim strH4b() As String = {"없음", "1-500ml", "501-1000ml", "1001-1500ml", "1501-2000ml", "2001ml 이상"}
        Dim strAdl() As String = {"옷벗고 입기", "세수하기", "양치질하기", "목욕하기", "식사하기", "체위변경하기", "일어나 앉기", "옮겨앉기", "방밖으로 나오기", "화장실사용하기"}
        ' Rule F 02 compares these F1 diseases with last month, in the order of its captions:
        ' 사지마비, 편마비, 뇌성마비, 파킨슨병, 척수손상, 중증근무력증, 근육의 원발성장애,
        ' 다발경화증, 헌팅톤병, 운동실조, 근육위축, 안근마비.
        Dim strF1() As String = {"d", "f", "g", "j", "k", "l", "m", "n", "o", "p", "q", "r"}

        ' Turns a numeric answer code into its word by index, for example "2" with strYN gives
        ' 확인불가. Blank text, non-numbers and codes past the end of the array come back as the
        ' trimmed text itself.
        Dim Word As Func(Of String(), Object, String) = Function(Words As String(), Value As Object) As String
                                                            Dim s As String = Trim(Value & "")
                                                            If s <> "" AndAlso IsNumeric(s) AndAlso Val(s) >= 0 AndAlso Val(s) <= UBound(Words) Then Return Words(CInt(Val(s)))
                                                            Return s
                                                        End Function
        ' Only a value equal to 1 gives "O"; 0, blank and any other number give "X".
        Dim OX As Func(Of Object, String) = Function(Value As Object) As String
                                                If Val(Value & "") = 1 Then Return "O"
                                                Return "X"
                                            End Function
        ' Returns whatever text ADLConv leaves in s for the numeric ADL score.
        Dim AdlWord As Func(Of Object, String) = Function(Value As Object) As String
                                                     Dim s As String = ""
                                                     ADLConv(Val(Value & ""), s)
                                                     Return s
                                                 End Function
        ' The leading "R" is the marker that the display shows in red, so it is added only to
        ' values that make the rule fire.
        Dim RMark As Func(Of Boolean, String, String) = Function(Fires As Boolean, Value As String) As String
                                                            If Fires Then Return "R" & Value
                                                            Return Value
                                                        End Function
        ' Lets a loop fill the numbered columns in turn; any n outside 1 to 15 is ignored.
        Dim SetCol As Action(Of Integer, String) = Sub(n As Integer, Value As String)
                                                       Select Case n
                                                           Case 1 : ConvR.Col1 = Value
                                                           Case 2 : ConvR.Col2 = Value
                                                           Case 3 : ConvR.Col3 = Value
                                                           Case 4 : ConvR.Col4 = Value
                                                           Case 5 : ConvR.Col5 = Value
                                                           Case 6 : ConvR.Col6 = Value
                                                           Case 7 : ConvR.Col7 = Value
                                                           Case 8 : ConvR.Col8 = Value
                                                           Case 9 : ConvR.Col9 = Value
                                                           Case 10 : ConvR.Col10 = Value
                                                           Case 11 : ConvR.Col11 = Value
                                                           Case 12 : ConvR.Col12 = Value
                                                           Case 13 : ConvR.Col13 = Value
                                                           Case 14 : ConvR.Col14 = Value
                                                           Case 15 : ConvR.Col15 = Value
                                                       End Select
                                                   End Sub
        ' V gives a column as a number, with blank or null read as 0; T gives it as trimmed text.
        Dim V As Func(Of String, Double) = Function(ColName As String) Val(dR2(ColName) & "")
        Dim T As Func(Of String, String) = Function(ColName As String) Trim(dR2(ColName) & "")

        Dim i As Integer
        Dim Fire As Boolean

        With ConvR
            Select Case YY
                Case "B"
                    ' Every B rule is about a patient in a coma.
                    .Col1 = RMark(V("ll_b1") = 1, Word(strYN, T("ll_b1")))
                    ' Item 1 fires when ll_d11 is 0, and item 2 only lists the continence answers
                    ' and three E3 flags without marking any of them.
                    Select Case Val(IX1)
                        Case 1
                            .Col2 = RMark(V("ll_d11") = 0, Word(strYN, T("ll_d11")))
                        Case 2
                            .Col2 = Word(strE, T("ll_e1"))
                            .Col3 = Word(strE, T("ll_e2"))
                            .Col4 = OX(dR2("ll_e3_d"))
                            .Col5 = OX(dR2("ll_e3_f"))
                            .Col6 = OX(dR2("ll_e3_g"))
                    End Select

                Case "C"
                    ' ValueSelected reads Col1 as the MMSE score number and, in the hidden fifth
                    ' column, the MMSE test date.
                    .Col1 = CStr(V("ll_c6_b1"))
                    Select Case Val(IX1)
                        ' Item 8 only lists the E3 flag, the C2 and C3 answers and the MMSE date,
                        ' with no R marks.
                        Case 8
                            .Col2 = OX(dR2("ll_e3_b"))
                            .Col3 = Word(strC2, T("ll_c2"))
                            .Col4 = Word(strC3, T("ll_c3"))
                            .Col5 = T("ll_c6_b2")
                        Case 9
                            .Col2 = RMark(V("ll_c5_n") <> 0, Word(strC5, T("ll_c5_n")))
                            ' Collects each of the ten ADL items scored above 3 as "name(word)",
                            ' joined by commas, for example "목욕하기(...), 체위변경하기(...)" when ll_d4
                            ' and ll_d6 are both 4 or more.
                            For i = 1 To 10
                                If V("ll_d" & i) > 3 Then
                                    If .Col3 <> "" Then .Col3 &= ", "
                                    .Col3 &= strAdl(i - 1) & "(" & AdlWord(dR2("ll_d" & i)) & ")"
                                End If
                            Next
                            ' The whole list gets a single leading R, and only when at least one
                            ' item was added.
                            .Col3 = RMark(.Col3 <> "", .Col3)
                            .Col4 = T("ll_adl")
                            .Col5 = T("ll_c6_b2")
                        Case Else
                            ' Items 1 to 7 share one layout; the item that disagrees with the MMSE
                            ' score is the one ValueSelected presets for that item.
                            .Col2 = RMark(Val(IX1) <= 2, Word(strC1, T("ll_c1")))
                            .Col3 = RMark(Val(IX1) >= 3 And Val(IX1) <= 6, Word(strC2, T("ll_c2")))
                            .Col4 = RMark(Val(IX1) = 7, Word(strC3, T("ll_c3")))
                            .Col5 = T("ll_c6_b2")
                    End Select

                Case "D"
                    Select Case Val(IX1)
                        Case 1
                            ' Not marked bedfast, yet not moving without full help: Col1 stays the
                            ' plain number that ValueSelected compares, the ADL words may carry R.
                            .Col1 = CStr(V("ll_d11"))
                            For i = 1 To 10
                                ' Col2 to Col11 hold ADL items 1 to 10 in order. Only items 6 to 9
                                ' (체위변경하기, 일어나 앉기, 옮겨앉기, 방밖으로 나오기) are marked, when their score is
                                ' 4 or more; for example, ll_d7 = 4 turns Col8 red.
                                SetCol(i + 1, RMark(i >= 6 And i <= 9 And V("ll_d" & i) >= 4, AdlWord(dR2("ll_d" & i))))
                            Next
                    End Select

                Case "E"
                    Select Case Val(IX1)
                        Case 3
                            .Col1 = Word(strE3, T("ll_e2"))
                            .Col2 = OX(dR2("ll_e3_a"))
                            .Col3 = OX(dR2("ll_e3_b"))
                            .Col4 = OX(dR2("ll_e3_c"))
                    End Select

                Case "F"
                    Select Case Val(IX1)
                        Case 2
                            ' A disease marked last month (same admission) and not this month
                            ' fires; the row is stored only when there is one.
                            Dim dPrev As DataRow = PrevF1Check(dR2)
                            ' When there is no previous row, every disease column stays empty and
                            ' Fire stays False, so InsOk turns False and nothing is stored.
                            Fire = False
                            If Not (dPrev Is Nothing) Then
                                ' Disease i goes to column i+1. It is "O" when it is marked this
                                ' month, and "RX" when it is marked only last month. When it is
                                ' marked in neither month, the column stays empty.
                                For i = 0 To UBound(strF1)
                                    If V("ll_f1_" & strF1(i)) = 1 Then
                                        SetCol(i + 1, "O")
                                    ElseIf Val(dPrev("ll_f1_" & strF1(i)) & "") = 1 Then
                                        SetCol(i + 1, "RX")
                                        Fire = True
                                    End If
                                Next
                            End If
                            .InsOk = Fire
                    End Select

                Case "H"
                    Select Case Val(IX1)
                        Case 2
                            ' The rule accepts a weighing from the writing day to seven days after.
                            Dim Wymd As DateTime
                            ' Col1 is the writing date and Col2 this month's weight with the red
                            ' mark; the weighing window is the writing date joined with the date
                            ' seven days later by "~".
                            .Col1 = T("ll_wymd")
                            .Col2 = "R" & T("ll_h21_b2")
                            ' Col3 stays empty when ll_wymd is not an eight-digit yyyyMMdd date;
                            ' AddDays carries the window over month and year ends.
                            If DateTime.TryParseExact(T("ll_wymd"), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, Wymd) Then
                                .Col3 = T("ll_wymd") & "~" & Wymd.AddDays(7).ToString("yyyyMMdd")
                            End If
                    End Select

                Case "K"
                    ' ValueSelected compares Col1 with "O" exactly.
                    .Col1 = OX(dR2("ll_k1_j"))
                    Select Case Val(IX1)
                        Case 1
                            ' Item 1 marks the decision-making answer when ll_c2 is 0.
                            .Col2 = RMark(V("ll_c2") = 0, Word(strC2, T("ll_c2")))
                    End Select

                Case "1"
                    ' Pressure sores by stage, last month from PrevYokchangCount.
                    Dim Cnt(3) As Integer
                    ' A failed check only clears InsOk; Cnt is still filled as far as the call
                    ' leaves it, and the columns are filled as usual.
                    If PrevYokchangCount(dR2, Cnt) = False Then
                        .InsOk = False
                    End If
                    Select Case Val(IX1)
                        Case 1
                            ' Reverse staging: fewer sores at some stage or deeper than last month
                            ' while more are reported below that stage. Only then is the row stored.
                            Dim NowCnt(3) As Integer
                            Dim s As Integer
                            ' The four stages map to indices 0 to 3, read from ll_i1_a1 to
                            ' ll_i1_a4.
                            For i = 0 To 3
                                NowCnt(i) = V("ll_i1_a" & (i + 1))
                            Next
                            Fire = False
                            ' Each s splits the stages into those below s and those at s or
                            ' deeper. For example, with last month {0,0,1,0} and this month
                            ' {0,1,0,0}, the split at s = 2 gives PrevDeep 1 > NowDeep 0 and
                            ' NowLow 1 > PrevLow 0, so the rule fires.
                            For s = 1 To 3
                                Dim PrevDeep As Integer = 0, NowDeep As Integer = 0, PrevLow As Integer = 0, NowLow As Integer = 0
                                For i = 0 To 3
                                    If i >= s Then
                                        PrevDeep += Cnt(i)
                                        NowDeep += NowCnt(i)
                                    Else
                                        PrevLow += Cnt(i)
                                        NowLow += NowCnt(i)
                                    End If
                                Next
                                If PrevDeep > NowDeep And NowLow > PrevLow Then Fire = True
                            Next
                            ' Col1 to Col4 hold last month's counts and Col5 to Col8 this month's.
                            ' Only stages whose count rose are marked, and only when the rule
                            ' fired; in the example above, Col6 becomes "R1".
                            For i = 0 To 3
                                SetCol(i + 1, CStr(Cnt(i)))
                                SetCol(i + 5, RMark(Fire And NowCnt(i) > Cnt(i), CStr(NowCnt(i))))
                            Next
                            ' InsOk can only be turned off here, so a failed PrevYokchangCount
                            ' keeps the row out even when the rule fires.
                            If Fire = False Then .InsOk = False
                        Case 2
                            .Col1 = OX(dR2("ll_i4_a"))
                            .Col2 = OX(dR2("ll_i4_b"))
                            .Col3 = OX(dR2("ll_i4_c"))
                            .Col4 = OX(dR2("ll_i4_d"))
                            ' The two I5 items are marked when they were not done (value 0); the
                            ' I4 flags are shown without marks.
                            .Col5 = RMark(V("ll_i5_e") = 0, OX(dR2("ll_i5_e")))
                            .Col6 = RMark(V("ll_i5_f") = 0, OX(dR2("ll_i5_f")))
                    End Select

                Case "2"
                    ' PrevWeightCheck gives the loss band, last month's weighing date and weight.
                    Dim PrevT As String = "", PrevY As String = "", PrevW As String = ""
                    ' A failed check clears InsOk; the columns are still filled with whatever the
                    ' call returned.
                    If PrevWeightCheck(dR2, dTLP, PrevT, PrevY, PrevW) = False Then
                        .InsOk = False
                    End If
                    ' Col1 holds the loss band always marked red, and Col2 and Col3 hold last
                    ' month's weighing date and weight.
                    .Col1 = "R" & PrevT
                    .Col2 = PrevY
                    .Col3 = PrevW
                    ' Col4 and Col5 hold this month's ll_h21_b2 and ll_h21_b1, and Col6 the H22
                    ' answer as a yes/no word.
                    .Col4 = T("ll_h21_b2")
                    .Col5 = T("ll_h21_b1")
                    .Col6 = Word(strYN, T("ll_h22"))

                Case "3", "4"
                    ' Patients whose group could be raised (3: 의료고도, 4: 의료중도).
                    Select Case YY & Format(Val(IX1), "00")
                        Case "304", "405"
                            ' 304 and 405 list the F1 flag, the ADL total with the red mark, and
                            ' the sucode.
                            .Col1 = OX(dR2("ll_f1_j"))
                            .Col2 = "R" & T("ll_adl")
                            .Col3 = T("ll_sucode")
                        Case "316", "415"
                            ' Pressure-sore counts for stages 2 to 4 (a and b columns) are marked
                            ' when above 0, and the three I5 care items are marked when not done
                            ' (value 0).
                            .Col1 = RMark(V("ll_i1_a2") > 0, CStr(V("ll_i1_a2")))
                            .Col2 = RMark(V("ll_i1_b2") > 0, CStr(V("ll_i1_b2")))
                            .Col3 = RMark(V("ll_i1_a3") > 0, CStr(V("ll_i1_a3")))
                            .Col4 = RMark(V("ll_i1_b3") > 0, CStr(V("ll_i1_b3")))
                            .Col5 = RMark(V("ll_i1_a4") > 0, CStr(V("ll_i1_a4")))
                            .Col6 = RMark(V("ll_i1_b4") > 0, CStr(V("ll_i1_b4")))
                            .Col7 = RMark(V("ll_i5_a") = 0, OX(dR2("ll_i5_a")))
                            .Col8 = RMark(V("ll_i5_b") = 0, OX(dR2("ll_i5_b")))
                            .Col9 = RMark(V("ll_i5_d") = 0, OX(dR2("ll_i5_d")))
                        Case "416"
                            ' 416 lists the I4 flag, the I5 item marked when not done, and the
                            ' sucode.
                            .Col1 = OX(dR2("ll_i4_c"))
                            .Col2 = RMark(V("ll_i5_f") = 0, OX(dR2("ll_i5_f")))
                            .Col3 = T("ll_sucode")
                    End Select

                Case "99"
                    Select Case Val(IX1)
                        Case 1
                            ' Item 1 marks the bedfast answer when ll_d11 is 1, lists the ten ADL
                            ' words in Col2 to Col11, and puts the ADL total in Col12.
                            .Col1 = RMark(V("ll_d11") = 1, Word(strYN, T("ll_d11")))
                            For i = 1 To 10
                                SetCol(i + 1, AdlWord(dR2("ll_d" & i)))
                            Next
                            .Col12 = T("ll_adl")
                        Case 2
                            ' Item 2 marks the G1 answer when it is 1 and shows the writing date.
                            .Col1 = RMark(V("ll_g1_c") = 1, Word(strYN, T("ll_g1_c")))
                            .Col2 = T("ll_wymd")
                        Case 3, 6
                            ' Item 6 puts the coma answer first.
                            i = 0
                            If Val(IX1) = 6 Then
                                .Col1 = RMark(V("ll_b1") = 1, Word(strYN, T("ll_b1")))
                                i = 1
                            End If
                            ' The two H3 flags are marked when they are 1, and the H4 answers
                            ' follow as words. Item 3 fills Col1 to Col4, while item 6 shifts the
                            ' same values to Col2 to Col5.
                            SetCol(i + 1, RMark(V("ll_h3_a") = 1, OX(dR2("ll_h3_a"))))
                            SetCol(i + 2, RMark(V("ll_h3_b") = 1, OX(dR2("ll_h3_b"))))
                            SetCol(i + 3, Word(strH4a, T("ll_h4_a")))
                            SetCol(i + 4, Word(strH4b, T("ll_h4_b")))
                        Case 4
                            ' Item 4 shows the MMSE score, the MMSE date marked red, and the
                            ' writing date; the caller adds the MMSE reminder for this item.
                            .Col1 = T("ll_c6_b1")
                            .Col2 = "R" & T("ll_c6_b2")
                            .Col3 = T("ll_wymd")
                        Case 5
                            ' Item 5 shows the value and the red-marked date of the same F1 entry
                            ' next to the writing date; the caller adds the HbA1C reminder for
                            ' this item.
                            .Col1 = T("ll_f1_a2_b1")
                            .Col2 = "R" & T("ll_f1_a2_b2")
                            .Col3 = T("ll_wymd")
                    End Select
            End Select
        End With
    End Sub

    Private Sub AnalysisValueConv2(Ix1 As String, Ix2 As String, dRR As DataRow, Ym As String)
    End Sub

    Private Sub AnalysisValueConv3(Ix1 As String, Ix2 As String, dRR As DataRow, Ym As String)
    End Sub

End Class
