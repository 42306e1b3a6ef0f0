' Grades a patient's current assessment row, sometimes against earlier rows, and turns the result
' into small integer codes. Two queries decide group membership from LPISK2 codes. Most checks
' return 1 to 4 (the existing comments label these Ho, Hx, Lo and Lx) and use 9 or 10 for rows
' they set aside. The checks that take PrevdT share three helpers. Yokchang_HL gives the H/L
' split, Yokchang_Count gives a total over the four ll_i1_a columns, and PrevYokchangLeval gives
' the highest of those columns that is nonzero. Where PrevdT is empty, Yokchang_Yakwha_HL_Check,
' Yokchang_Geaseon_HL_Check, Yokchang_Geaseon_HL_Check_2019 and OutYakha_sk_Check return 10.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports GrapeCity.Spreadsheet.Data
Imports MySql.Data.MySqlClient

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Any one of several exclusions (ll_gubun "1", the all-columns rule, ll_e3_g, ll_k1_b) gives 9
    ''' before H or L is decided. Otherwise the H/L split is crossed with ll_e2 &gt; 0: H gives 1 or
    ''' 2, and L gives 3 or 4.
    ''' </summary>
    Private Function Yosil_HL_Check(ByVal dR As DataRow) As Integer
        Dim strHL As String = "L"

        If dR("ll_gubun") = "1" Then
            Return 9
        ElseIf dR("ll_b1") = 1 And
                        dR("ll_d1") >= 4 And
                        dR("ll_d2") >= 4 And
                        dR("ll_d3") >= 4 And
                        dR("ll_d4") >= 4 And
                        dR("ll_d5") >= 4 And
                        dR("ll_d6") >= 4 And
                        dR("ll_d7") >= 4 And
                        dR("ll_d8") >= 4 And
                        dR("ll_d9") >= 4 And
                        dR("ll_d3") >= 4 And
                        dR("ll_d10") >= 4 Then
            Return 9
        Else
            If dR("ll_e3_g") = 1 Then
                Return 9
            ElseIf dR("ll_k1_b") = 1 Then
                Return 9
            Else
                ' For example, ll_d6=2, ll_d7=4, ll_d8=5, ll_d9=4 fails this test but passes the
                ' next one, giving H; then ll_e2=0 returns 2.
                If Val(dR("ll_c2")) = 3 And Val(dR("ll_c1")) > 0 Then
                    strHL = "H"
                ElseIf (dR("ll_d6") >= 4 Or dR("ll_d7") >= 4) And dR("ll_d8") >= 4 And dR("ll_d9") >= 4 Then
                    strHL = "H"
                Else
                End If

                If dR("ll_e2") > 0 Then
                    Return If(strHL = "H", 1, 3)
                Else
                    Return If(strHL = "H", 2, 4)
                End If

            End If
        End If
    End Function

    ''' <summary>
    ''' Uses no H/L split. ll_e2 below 2 yields 9, and otherwise any of the three ll_e3 flags set to
    ''' "1" yields 3, else 4.
    ''' </summary>
    Private Function Yosil_HL_Check_2019(ByVal dR As DataRow) As Integer
        Dim rC As Integer
        If dR("ll_e2") < 2 Then
            rC = 9
        ElseIf dR("ll_e2") >= 2 Then
            If dR("ll_e3_a") = "1" Or
                        dR("ll_e3_b") = "1" Or
                        dR("ll_e3_c") = "1" Then

                rC = 3
            Else
                rC = 4
            End If

        Else
        End If

        Return rC
    End Function

    ''' <summary>
    ''' Only the first row of PrevdT is compared. OldY ends True when there is no previous row or
    ''' the previous count is zero, so any current count then counts as a rise.
    ''' </summary>
    Private Function Yokchang_New_HL_Check(ByVal dR As DataRow, ByVal PrevdT As DataTable) As Integer
        Dim strMg As String = ""
        Dim NewHL As String = "L"
        Dim OldHL As String = "L"
        Dim NewY As Boolean = False
        Dim OldY As Boolean = True
        Dim OldC As Integer
        Dim NewC As Integer

        If dR("ll_gubun") = "1" Then
            Return 10
        End If

        NewHL = Yokchang_HL(dR)
        NewC = Yokchang_Count(dR)
        If NewC > 0 Then
            NewY = True
        End If
        ' With no previous row OldHL stays "L", so a current H row falls to 10 while a current L
        ' row can still get 3 or 4.
        If Not PrevdT Is Nothing AndAlso PrevdT.Rows.Count > 0 Then
            OldHL = Yokchang_HL(PrevdT.Rows(0))
            OldC = Yokchang_Count(PrevdT.Rows(0))

            If OldC > 0 Then
                OldY = False
            End If
        Else
            OldY = True
        End If

        If NewHL = "H" And OldHL = "H" Then
            ' For example, a previous count of 1 and a current count of 2 gives 1 when both rows
            ' are H; equal counts give 2.
            If (OldY And NewC > 0) Or (Not OldY And OldC < NewC) Then
                'Ho
                Return 1
            Else
                'Hx
                Return 2
            End If
        ElseIf NewHL = "L" And OldHL = "L" Then
            If (OldY And NewC > 0) Or (Not OldY And OldC < NewC) Then
                'Lo
                Return 3
            Else
                'Lx
                Return 4
            End If
        Else
            'X
            Return 10
        End If
    End Function


    ''' <summary>
    ''' H when any one of ll_d6 to ll_d9 is 3 or more. For example, ll_d8=3 with the rest 0 already
    ''' gives H.
    ''' </summary>
    Private Function Yokchang_HL(ByVal dR As DataRow) As String
        Dim strHL As String = "L"

        If dR("ll_d6") >= 3 Or dR("ll_d7") >= 3 Or dR("ll_d8") >= 3 Or dR("ll_d9") >= 3 Then
            strHL = "H"
        Else
        End If
        Return strHL
    End Function


    ''' <summary>
    ''' Each previous row overwrites OldHL, OldC and NewC, so the last row decides them. OldP, once
    ''' set by any previous row with a zero count, stays True and forces 2 or 4.
    ''' </summary>
    Private Function Yokchang_Yakwha_HL_Check(ByVal dl As DataRow, ByVal PrevdT As DataTable) As Integer
        Dim strMg As String = ""
        Dim OldHL As String = "L"
        Dim NewHL As String = "L"
        Dim OldC As Integer = 0
        Dim NewC As Integer = 0
        Dim OldP As Boolean = False
        Dim NewP As Boolean = False

        If dl("ll_gubun") = "1" Then
            Return 10
        End If

        NewHL = Yokchang_HL(dl)

        If Not PrevdT Is Nothing AndAlso PrevdT.Rows.Count > 0 Then
            For Each dR As DataRow In PrevdT.Rows
                OldHL = Yokchang_HL(dR)
                Dim OC As Integer = Yokchang_Count(dR)
                Dim NC As Integer = Yokchang_Count(dl)

                If OC > 0 Then
                    ' OldC 1 means the current count is above the previous one, 2 means equal and
                    ' 3 means lower.
                    If NC > OC Then
                        '악화
                        OldC = 1
                    ElseIf NC = OC Then
                        '유지
                        OldC = 2
                    Else
                        '호전
                        OldC = 3
                    End If

                    Dim Old As Integer = PrevYokchangLeval(dR)
                    Dim New1 As Integer = PrevYokchangLeval(dl)
                    ' NewC compares the highest nonzero ll_i1_a column the same way. For example,
                    ' a previous row with only a1 set (level 1) and a current row with a3 set
                    ' (level 3) gives NewC 1, so an H/H pair returns 1 even when the counts are
                    ' equal.
                    If New1 > Old Then
                        '발전
                        NewC = 1
                    ElseIf New1 = Old Then
                        NewC = 2
                    Else
                        NewC = 3
                    End If

                Else
                    OldP = True
                End If

            Next
        Else
            Return 10
        End If

        If NewHL = "H" And OldHL = "H" Then
            If OldP Then
                Return 2
            ElseIf OldC = 1 Or NewC = 1 Then
                Return 1 'Ho
            Else
                Return 2 'Hx
            End If
        ElseIf NewHL = "L" And OldHL = "L" Then
            If OldP Then
                Return 4
            ElseIf OldC = 1 Or NewC = 1 Then
                Return 3 'Lo
            Else
                Return 4 'Lx
            End If
        Else
            Return 10 '정의 불가
        End If
    End Function

    ''' <summary>
    ''' Checks from a4 down to a1 and returns the index of the first column above zero, or 0 when
    ''' none is. For example, a2=1 and a4=0 gives 2.
    ''' </summary>
    Private Function PrevYokchangLeval(ByVal dR As DataRow) As Integer
        If dR("ll_i1_a4") > 0 Then
            Return 4
        Else

            If dR("ll_i1_a3") > 0 Then
                Return 3
            Else

                If dR("ll_i1_a2") > 0 Then
                    Return 2
                Else

                    If dR("ll_i1_a1") > 0 Then
                        Return 1
                    Else
                        Return 0
                    End If
                End If
            End If
        End If
    End Function


    ''' <summary>
    ''' Only ll_d9 of the current row and the first previous row are compared; skok equal to 1
    ''' selects the odd codes 1 or 3 in the lower branch and 2 or 4 in the upper one.
    ''' </summary>
    Private Function OutYakha_sk_Check(ByVal dR As DataRow, ByVal PrevdT As DataTable, ByVal skok As Integer) As Integer
        Dim chart As String = dR("ll_chart")
        Dim ymd As String = dR("ll_symd")
        Dim strMg As String = ""
        Dim dLPS As DataTable = Nothing
        Dim r As Integer = 0

        If dR("ll_gubun") = "1" Then
            Return 10
        End If

        If Not PrevdT Is Nothing AndAlso PrevdT.Rows.Count > 0 Then
            '최근값이 증/중/경만 
            Select Case dR("ll_d9")
                Case 0, 1, 2, 3
                    ' A strictly smaller current ll_d9 takes the first branch. For example,
                    ' current 2 against previous 3 with skok 1 gives 1, while equal values with
                    ' skok 1 give 2.
                    If dR("ll_d9") < PrevdT.Rows(0)("ll_d9") Then
                        '호전인 경우
                        If skok = 1 Then
                            '수검값이 호전
                            r = 1
                        Else
                            '수검값이 악화
                            r = 3
                        End If

                    Else
                        '악화/유지인 경우
                        If skok = 1 Then
                            '수검값이 호전
                            r = 2
                        Else
                            '수검값이 악화
                            r = 4
                        End If
                    End If
                ' ll_d9 of 4 or 8 gives 9, and any value outside both cases leaves r at 0.
                Case 4, 8
                    r = 9
            End Select
        Else
            '이전 내원이 없음
            r = 10
        End If

        Return r
    End Function


    ''' <summary>
    ''' Matches on the chart and on the first six characters of Ymd, then returns 1 as soon as any
    ''' row's lk_skcode is one of the listed codes, and 0 otherwise.
    ''' </summary>
    Private Function Patient_Group(ByVal Chart As String, ByVal Ymd As String) As Integer
        Dim strSQL As String = ""
        Dim dT As DataTable
        Dim r As Integer = 0

        strSQL = " SELECT * FROM LPISK2 "
        ' EscapeString keeps quotes in the values from ending the SQL literal, and a Nothing chart
        ' is sent as an empty string.
        strSQL = strSQL & " WHERE lk_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "
        strSQL = strSQL & " AND lk_symd = '" & MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(Ymd, 6)) & "' "
        dT = My_SELECT(LocalDbConnection, strSQL, Setup.OcsDatabaseName)

        If dT.Rows.Count > 0 Then
            For Each dR As DataRow In dT.Rows
                If dR("lk_skcode") = "F00" Or
                            dR("lk_skcode") = "F000" Or
                            dR("lk_skcode") = "F001" Or
                            dR("lk_skcode") = "F002" Or
                            dR("lk_skcode") = "F009" Or
                            dR("lk_skcode") = "F01" Or
                            dR("lk_skcode") = "F010" Or
                            dR("lk_skcode") = "F011" Or
                            dR("lk_skcode") = "F012" Or
                            dR("lk_skcode") = "F013" Or
                            dR("lk_skcode") = "F018" Or
                            dR("lk_skcode") = "F019" Or
                            dR("lk_skcode") = "F02" Or
                            dR("lk_skcode") = "F020" Or
                            dR("lk_skcode") = "F021" Or
                            dR("lk_skcode") = "F022" Or
                            dR("lk_skcode") = "F023" Or
                            dR("lk_skcode") = "F024" Or
                            dR("lk_skcode") = "F028" Or
                            dR("lk_skcode") = "F03" Or
                            dR("lk_skcode") = "G30" Or
                            dR("lk_skcode") = "G300" Or
                            dR("lk_skcode") = "G301" Or
                            dR("lk_skcode") = "G308" Or
                            dR("lk_skcode") = "G309" Then
                    ' The loop stops at the first match, so a later non-matching row cannot reset
                    ' r to 0.
                    r = 1
                    Exit For
                Else
                    r = 0
                End If
            Next

        Else
            r = 0
        End If
        dT = Nothing

        Return r
    End Function

    ''' <summary>
    ''' Uses the same chart and six-character filter as Patient_Group, but the code test is done in
    ''' SQL, so any returned row gives 1.
    ''' </summary>
    Private Function Patient_Group2(ByVal Chart As String, ByVal Ymd As String) As Integer
        Dim strSQL As String = ""
        Dim dT As DataTable
        Dim r As Integer = 0

        strSQL = " SELECT * FROM LPISK2 "
        strSQL = strSQL & " WHERE lk_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "
        strSQL = strSQL & " AND lk_symd = '" & MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(Ymd, 6)) & "' "
        ' The bounds compare as strings, so E123 matches, and the three-character E10 matches
        ' as well.
        strSQL = strSQL & " AND lk_skcode >='E10' AND lk_skcode <= 'E149'"
        dT = My_SELECT(LocalDbConnection, strSQL, Setup.OcsDatabaseName)
        If dT.Rows.Count > 0 Then
            r = 1
        Else
            r = 0
        End If
        dT = Nothing

        Return r
    End Function

    ''' <summary>
    ''' Only H rows with earlier visits are graded. A current L row, any previous L row, or no
    ''' previous row returns 10, and any previous row with a zero count returns 9 at once.
    ''' </summary>
    Private Function Yokchang_Geaseon_HL_Check(ByVal dR As DataRow, ByVal PrevdT As DataTable) As Integer
        Dim strMg As String = ""
        Dim NewHL As String = "L"
        Dim OldHL As String = "L"
        Dim OldP As Boolean = False
        Dim NewP As Boolean = False
        Dim OldC As Integer = 0
        Dim NewC As Integer = 0

        If dR("ll_gubun") = "1" Then
            Return 10
        End If

        NewHL = Yokchang_HL(dR)
        If NewHL = "L" Then Return 10

        If Not PrevdT Is Nothing AndAlso PrevdT.Rows.Count > 0 Then
            For Each dl As DataRow In PrevdT.Rows
                OldHL = Yokchang_HL(dl)
                If OldHL = "L" Then Return 10
                ' LGroup is raised by one for each previous row that reaches this point, before
                ' the count test can return 9.
                LGroup += 1
                Dim OC As Integer = Yokchang_Count(dl)
                Dim NC As Integer = Yokchang_Count(dR)

                If OC > 0 Then
                    ' The comparison runs the other way from Yokchang_Yakwha_HL_Check: OldC 1 here
                    ' means the previous count is above the current one.
                    If OC > NC Then
                        OldC = 1
                    ElseIf OC = NC Then
                        '유지
                        OldC = 2
                    Else
                        OldC = 3
                    End If
                Else
                    OldP = True
                    Return 9
                End If

                If Not OldP Then
                    Dim Old As Integer = PrevYokchangLeval(dl)
                    Dim New1 As Integer = PrevYokchangLeval(dR)
                    If Old > New1 Then
                        NewC = 1
                    ElseIf Old = New1 Then
                        NewC = 2
                    Else
                        NewC = 3
                    End If

                End If

            Next


        Else
            Return 10 '이전 내원이력 없음
        End If

        If NewHL = "H" And OldHL = "H" Then
            If Not OldP Then
                ' For example, a previous count of 3 at level 3 and a current count of 1 at level
                ' 2 gives OldC 1 and NewC 1, so the result is 1. A lower count paired with a
                ' higher level (OldC 1, NewC 3) gives 2.
                If (OldC = 1 And NewC = 1) Or (OldC = 1 And NewC = 2) Or (OldC = 2 And NewC = 1) Then
                    Return 1 'Ho
                Else
                    Return 2 'Hx
                End If
            End If
        ElseIf NewHL = "L" And OldHL = "L" Then
            If Not OldP Then
                If (OldC = 1 And NewC = 1) Or (OldC = 1 And NewC = 2) Or (OldC = 2 And NewC = 1) Then
                    Return 3 'Lo
                Else
                    Return 4 'Lx
                End If
            End If
        Else
            '정의 불가
            Return 10
        End If

    End Function


    ''' <summary>
    ''' Keeps the same count and level comparisons as Yokchang_Geaseon_HL_Check but does no H/L
    ''' check. A mixed pair (1 with 3, either way round) returns 9 instead of 2.
    ''' </summary>
    Private Function Yokchang_Geaseon_HL_Check_2019(ByVal dR As DataRow, ByVal PrevdT As DataTable) As Integer
        Dim strMg As String = ""
        Dim OldP As Boolean = False
        Dim NewP As Boolean = False
        Dim OldC As Integer = 0
        Dim NewC As Integer = 0

        ' Writes the chart value to the debug output only.
        Debug.Print(dR("ll_chart"))

        If dR("ll_gubun") = "1" Then
            Return 10
        ElseIf PrevdT Is Nothing OrElse PrevdT.Rows.Count = 0 Then
            Return 10
        End If

        If Not PrevdT Is Nothing Then
            If PrevdT.Rows.Count > 0 Then
                For Each dl As DataRow In PrevdT.Rows
                    Dim OC As Integer = Yokchang_Count(dl)
                    Dim NC As Integer = Yokchang_Count(dR)

                    If OC > 0 Then
                        If OC > NC Then
                            OldC = 1
                        ElseIf OC = NC Then
                            '유지
                            OldC = 2
                        Else
                            OldC = 3
                        End If
                    Else
                        ' A previous row with a zero count ends the check with 9, even if earlier
                        ' rows were already graded.
                        Return 9
                    End If

                    If Not OldP Then
                        Dim Old As Integer = PrevYokchangLeval(dl)
                        Dim New1 As Integer = PrevYokchangLeval(dR)
                        If Old > New1 Then
                            NewC = 1
                        ElseIf Old = New1 Then
                            NewC = 2
                        Else
                            NewC = 3
                        End If

                    End If

                Next

            End If

            If Not OldP Then
                If (OldC = 1 And NewC = 1) Or (OldC = 1 And NewC = 2) Or (OldC = 2 And NewC = 1) Then
                    Return 1 'Ho
                ElseIf (OldC = 1 And NewC = 3) Or (OldC = 3 And NewC = 1) Then
                    Return 9
                Else
                    Return 2 'Hx
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Val turns each column into a number, so an empty string adds 0 and "2a" adds 2. For example,
    ''' a1=1, a2=0, a3=2 and a4=0 gives 3.
    ''' </summary>
    Private Function Yokchang_Count(ByVal dC As DataRow) As Integer
        Dim cnt As Integer = 0

        cnt = Val(dC("ll_i1_a1")) + Val(dC("ll_i1_a2")) + Val(dC("ll_i1_a3")) + Val(dC("ll_i1_a4"))

        Return cnt
    End Function

End Class
