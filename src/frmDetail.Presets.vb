' Fills the detail form's controls from inspection results stored for one chart and date.
' ValueSelected reads the LPIRESULT rows that match the form's two index values, chart and date.
' It then branches on the letter index (B, C, D, E, F, K) and the numeric second index to tick
' option buttons and check boxes and to fill text fields. In the D section each ADL value goes to
' ADLValueSetting, which marks one cell in a row of the sprADL grid, and LPILISTADLSearch then
' fills from LPILIST the grid rows that the result row did not carry. LprIndex1, LprIndex2, _Chart
' and _Symd must be set before ValueSelected runs, because every query reads them.
Partial Public Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' 불러온 검사결과 Setting
    ''' </summary>
    Private Sub ValueSelected()
        Dim SQL As String = ""
        Dim dtR As DataTable
        Dim RVar As String
        RVar = modLPInspect.TmpTbl & modLPInspect.COMNAME
        ' The C and K branches search stored text for these labels with InStr, so a stored value
        ' only has to contain the whole label, including its score in parentheses.
        Dim strC6a0 As String = "합리적 의사 결정(0)"
        Dim strC6a1 As String = "의사결정의 어려움(1)"
        Dim strC6a2 As String = "다소 손상됨(2)"
        Dim strC6a3 As String = "심하게 손상됨(3)"

        Dim strC6b0 As String = "이해시킴(0)"
        Dim strC6b1 As String = "대부분 이해시킴(1)"
        Dim strC6b2 As String = "가끔 이해시킴(2)"
        Dim strC6b3 As String = "전혀 이해시키지 못함(3)"

        SQL = " SELECT * FROM LPIRESULT "
        ' Each value sits inside a single-quoted SQL literal with any embedded quote doubled, so a
        ' quote in a chart number stays part of the string.
        SQL = SQL & " WHERE lr_index = '" & Replace(LprIndex1, "'", "''") & "' "
        SQL = SQL & " AND lr_index22 = '" & Replace(LprIndex2, "'", "''") & "' "
        SQL = SQL & " AND lr_chart = '" & Replace(_Chart, "'", "''") & "' "
        SQL = SQL & " AND lr_symd = '" & Replace(_Symd, "'", "''") & "' "

        dtR = My_SELECT(modLPInspect.LocalDbConnection, SQL, modLPInspect.Setup.OcsDatabaseName)

        ' Each matching row is applied in turn, so the last row decides the option buttons and
        ' text. Check boxes set by an earlier row stay set, since most branches only ever set
        ' True.
        If dtR.Rows.Count > 0 Then
            For Each dR As DataRow In dtR.Rows()
                ' UCase makes the letter match regardless of case, so "d" takes the D branch. Val
                ' reads the leading number of LprIndex2, and a non-numeric value gives 0, which
                ' matches no Case and leaves the controls unchanged.
                Select Case UCase(LprIndex1)
                    Case "B"
                        optB11.Checked = True
                        Select Case Val(LprIndex2)
                            Case 1
                                optD110.Checked = True
                            Case 2
                                ' Comparisons are on the exact stored text. Any other value, such
                                ' as a label with different spacing, leaves this group of options
                                ' untouched.
                                If dR("lr_col2") = "조절할수 있음" Then
                                    optE10.Checked = True
                                ElseIf dR("lr_col2") = "가끔 실금" Then
                                    optE11.Checked = True
                                ElseIf dR("lr_col2") = "자주 실금" Then
                                    optE12.Checked = True
                                ElseIf dR("lr_col2") = "조절 못함" Then
                                    optE13.Checked = True
                                End If

                                If dR("lr_col3") = "조절할수 있음" Then
                                    optE20.Checked = True
                                ElseIf dR("lr_col3") = "가끔 실금" Then
                                    optE21.Checked = True
                                ElseIf dR("lr_col3") = "자주 실금" Then
                                    optE22.Checked = True
                                ElseIf dR("lr_col3") = "조절 못함" Then
                                    optE23.Checked = True
                                End If
                            Case 3
                                ' Anything other than exactly "X", including empty text, selects
                                ' the second option of the pair.
                                If dR("lr_col2") = "X" Then
                                    optH3a0.Checked = True
                                Else
                                    optH3a1.Checked = True
                                End If

                                If dR("lr_col3") = "X" Then
                                    optH3b0.Checked = True
                                Else
                                    optH3b1.Checked = True
                                End If

                                ' chkK1k is set to the stored state in both directions, unlike
                                ' most check boxes here, which are only ever set True.
                                If dR("lr_col4") = "X" Then
                                    chkK1k.Checked = True
                                Else
                                    chkK1k.Checked = False
                                End If
                        End Select
                    Case "C"
                        ' A zero lr_col1 selects the first option and any other number the second.
                        ' The raw value is also shown in txtC6b1 below.
                        If dR("lr_col1") = 0 Then
                            optC6a0.Checked = True
                        Else
                            optC6a1.Checked = True
                        End If
                        txtC6b1.Text = dR("lr_col1")
                        ' Val drops non-digits after the leading number, and the format inserts
                        ' dashes in a 4-2-2 pattern, so 12345678 becomes "1234-56-78".
                        dtpC6b2.Text = Format(Val(dR("lr_col5")), "0000-00-00")

                        Select Case Val(LprIndex2)
                            Case 1, 2
                                If InStr(dR("lr_col2"), "정상") > 0 Then
                                    optC10.Checked = True
                                ElseIf InStr(dR("lr_col2"), "이상있음") > 0 Then
                                    optC11.Checked = True
                                ElseIf InStr(dR("lr_col2"), "확인불가") > 0 Then
                                    optC12.Checked = True
                                End If
                            Case 3, 4, 5, 6
                                If InStr(dR("lr_col3"), strC6a0) > 0 Then
                                    optC20.Checked = True
                                ElseIf InStr(dR("lr_col3"), strC6a1) > 0 Then
                                    optC21.Checked = True
                                ElseIf InStr(dR("lr_col3"), strC6a2) > 0 Then
                                    optC22.Checked = True
                                ElseIf InStr(dR("lr_col3"), strC6a3) > 0 Then
                                    optc23.Checked = True
                                End If
                            Case 7
                                If InStr(dR("lr_col4"), strC6b0) > 0 Then
                                    optC30.Checked = True
                                ElseIf InStr(dR("lr_col4"), strC6b1) > 0 Then
                                    optC31.Checked = True
                                ElseIf InStr(dR("lr_col4"), strC6b2) > 0 Then
                                    optC32.Checked = True
                                ElseIf InStr(dR("lr_col4"), strC6b3) > 0 Then
                                    optC33.Checked = True
                                End If
                            Case 8
                                ' lr_col5 is compared as the number 1, so only that value ticks
                                ' the box and nothing clears it.
                                If dR("lr_col5") = 1 Then
                                    chkE3b.Checked = True
                                End If
                        End Select
                    Case "D"
                        Select Case Val(LprIndex2)
                            Case 1
                                If dR("lr_col1") = 1 Then
                                    optD111.Checked = True
                                End If

                                ' ADL rows 1 to 10 come in order from lr_col2 through lr_col11.
                                ' ADLValueSetting places row n in grid row n-1.
                                ADLValueSetting(1, dR("lr_col2"))
                                ADLValueSetting(2, dR("lr_col3"))
                                ADLValueSetting(3, dR("lr_col4"))
                                ADLValueSetting(4, dR("lr_col5"))
                                ADLValueSetting(5, dR("lr_col6"))
                                ADLValueSetting(6, dR("lr_col7"))
                                ADLValueSetting(7, dR("lr_col8"))
                                ADLValueSetting(8, dR("lr_col9"))
                                ADLValueSetting(9, dR("lr_col10"))
                                ADLValueSetting(10, dR("lr_col11"))
                                ' Gubun "1" matches neither branch in LPILISTADLSearch, so here
                                ' only txtADL is refreshed from LPILIST.
                                LPILISTADLSearch(1)
                            Case 2
                                ' This result type carries ADL rows 5, 1, 2, 3 and 4 in that
                                ' column order. The call below then fills rows 6 to 10 from
                                ' LPILIST.
                                ADLValueSetting(5, dR("lr_col1"))
                                ADLValueSetting(1, dR("lr_col2"))
                                ADLValueSetting(2, dR("lr_col3"))
                                ADLValueSetting(3, dR("lr_col4"))
                                ADLValueSetting(4, dR("lr_col5"))
                                LPILISTADLSearch(2)
                            Case 3
                                ' Only rows 6, 7, 9 and 10 come from the result. The call below
                                ' fills rows 1 to 5 and 8, so all ten grid rows get a value.
                                ADLValueSetting(6, dR("lr_col1"))
                                ADLValueSetting(7, dR("lr_col2"))
                                ADLValueSetting(9, dR("lr_col3"))
                                ADLValueSetting(10, dR("lr_col4"))
                                LPILISTADLSearch(3)
                        End Select
                    Case "E"
                        Select Case Val(LprIndex2)
                            Case 1
                                If dR("lr_col1") = "O" Then
                                    chkE3b.Checked = True
                                End If
                                If dR("lr_col2") = "O" Then
                                    chkK1b.Checked = True
                                End If
                            Case 2
                                If dR("lr_col1") = "O" Then
                                    chkE3g.Checked = True
                                End If
                                ' The pattern has no ?, *, # or [ characters, so Like matches only
                                ' text equal to it, trailing period included, subject to the
                                ' project's Option Compare setting.
                                If dR("lr_col2") Like "조절할 수 있음." Then
                                    optE20.Checked = True
                                End If
                                If dR("lr_col3") = "O" Then
                                    chkE3b.Checked = True
                                End If
                            Case 3
                                ' This pattern has no trailing period, so it accepts different
                                ' stored text than the pattern in case 2.
                                If dR("lr_col1") Like "조절할 수 있음" Then
                                    optE20.Checked = True
                                End If
                                If dR("lr_col2") = "O" Then
                                    chkE3a.Checked = True
                                End If
                                If dR("lr_col3") = "O" Then
                                    chkE3b.Checked = True
                                End If
                                If dR("lr_col4") = "O" Then
                                    chkE3c.Checked = True
                                End If
                        End Select
                    Case "F"
                        Select Case Val(LprIndex2)
                            Case 1
                                If dR("lr_col1") = "O" Then
                                    chkF1e.Checked = True
                                End If
                                If dR("lr_col2") = "O" Then
                                    chkE3b.Checked = True
                                End If
                        End Select
                    Case "K"
                        ' lr_col1 is read for every K row before branching on the second index.
                        If dR("lr_col1") = "O" Then
                            chkK1j.Checked = True
                        End If

                        Select Case Val(LprIndex2)
                            Case 1
                                ' K1 checks lr_col2 against the same four labels as C cases 3 to 6
                                ' and sets the same option group.
                                If InStr(dR("lr_col2"), strC6a0) > 0 Then
                                    optC20.Checked = True
                                ElseIf InStr(dR("lr_col2"), strC6a1) > 0 Then
                                    optC21.Checked = True
                                ElseIf InStr(dR("lr_col2"), strC6a2) > 0 Then
                                    optC22.Checked = True
                                ElseIf InStr(dR("lr_col2"), strC6a3) > 0 Then
                                    optc23.Checked = True
                                End If
                            Case 2
                                ' K2 checks lr_col2 against the same labels as C case 7 and sets
                                ' the same option group.
                                If InStr(dR("lr_col2"), strC6b0) > 0 Then
                                    optC30.Checked = True
                                ElseIf InStr(dR("lr_col2"), strC6b1) > 0 Then
                                    optC31.Checked = True
                                ElseIf InStr(dR("lr_col2"), strC6b2) > 0 Then
                                    optC32.Checked = True
                                ElseIf InStr(dR("lr_col2"), strC6b3) > 0 Then
                                    optC33.Checked = True
                                End If
                        End Select
                End Select
            Next
        End If

        dtR = Nothing
    End Sub

    ''' <summary>
    ''' ADL Setting
    ''' </summary>
    Private Sub LPILISTADLSearch(ByVal Gubun As String)
        Dim SQL As String
        Dim dtR As DataTable


        SQL = ""
        ' LPILIST is matched on chart and date only, not on the two indexes, so it supplies
        ' whichever ADL rows the caller's result row lacks.
        SQL = " SELECT * FROM LPILIST "
        SQL = SQL & " WHERE ll_chart = '" & Replace(_Chart, "'", "''") & "' "
        SQL = SQL & " AND ll_symd = '" & Replace(_Symd, "'", "''") & "' "
        dtR = My_SELECT(modLPInspect.LocalDbConnection, SQL, modLPInspect.Setup.OcsDatabaseName)

        If dtR.Rows.Count > 0 Then
            For Each dR As DataRow In dtR.Rows()
                ' The caller passes an Integer, which arrives as its string form, so 2 compares
                ' equal to "2".
                If Gubun = "2" Then
                    ADLValueSetting(6, dR("ll_d6"))
                    ADLValueSetting(7, dR("ll_d7"))
                    ADLValueSetting(8, dR("ll_d8"))
                    ADLValueSetting(9, dR("ll_d9"))
                    ADLValueSetting(10, dR("ll_d10"))
                ElseIf Gubun = "3" Then
                    ADLValueSetting(1, dR("ll_d1"))
                    ADLValueSetting(2, dR("ll_d2"))
                    ADLValueSetting(3, dR("ll_d3"))
                    ADLValueSetting(4, dR("ll_d4"))
                    ADLValueSetting(5, dR("ll_d5"))
                    ADLValueSetting(8, dR("ll_d8"))
                End If
                ' txtADL is overwritten for each row, so the last matching LPILIST row decides the
                ' text.
                txtADL.Text = dR("ll_adl")
            Next
        End If

        dtR = Nothing
    End Sub

    ''' <summary>
    ''' ADL Setting
    ''' </summary>
    Private Sub ADLValueSetting(ByVal ADLNum As Integer, ByVal Value As String)
        Dim strValue As String
        Dim ColNum As Integer
        ' A leading "R" is stripped before matching, so "R2" is handled like "2".
        If Strings.Left(Value, 1) = "R" Then
            strValue = Mid(Value, 2)
        Else
            strValue = Value
        End If

        ' Each level is accepted either as its stored label or as its digit code, and maps to grid
        ' columns 1 to 6. For example "3" gives column 4 and "8" gives column 6. A value that
        ' matches neither leaves ColNum at 0.
        Select Case strValue
            Case "완전자립", "0"
                ColNum = 1
            Case "감독필요", "1"
                ColNum = 2
            Case "약간의 도움", "2"
                ColNum = 3
            Case "상당한 도움", "3"
                ColNum = 4
            Case "전적인 도움", "4"
                ColNum = 5
            Case "행위발생 안함", "8"
                ColNum = 6
        End Select

        With sprADL.ActiveSheet
            ' ADLNum 1 to 10 maps to sheet rows 0 to 9. Only one cell is set True, and cells
            ' marked earlier in the same row are not cleared.
            .Cells(ADLNum - 1, ColNum).Value = True
        End With
    End Sub

    Private Sub btnC_Click(sender As Object, e As EventArgs) Handles btnC.Click
        ' Closes the form without saving any of the values shown.
        Me.Close()
    End Sub
End Class
