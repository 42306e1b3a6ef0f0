Option Explicit On

Imports GrapeCity.Spreadsheet
Imports GrapeCity.Spreadsheet.Data
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model


Partial Public Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Saves the visible sections in four steps. For each visible panel it reads the controls into
    ''' the scratch record r, copies any value that differs into patientR and sets ChangOk. It then
    ''' writes patientR to lpilist, runs the two frmLPMain3 inserts, writes ltcdrglist and closes
    ''' the form. Panel visibility, set in frmDetail_Load, decides both which fields are read and
    ''' which columns are written, so a hidden panel's columns keep their stored values.
    ''' </summary>
    Private Sub btnS_Click(sender As Object, e As EventArgs) Handles btnS.Click
        ' r is a new record on each click, so a field means something only when a control in its
        ' panel set it. An unticked check box or an option group with nothing selected leaves r at
        ' the ListRecord initial value.
        Dim r As ListRecord = New ListRecord
        Dim tSql As String = ""
        '使用者欄位
        With patientR
            If GroupPanelB1.Visible = True Then

                ' The option buttons of a group are tested one after another, so with one button
                ' checked exactly one assignment runs. If none is checked, r.ItemB1 keeps its
                ' initial value, and the comparison below works against that.
                If optB10.Checked = True Then r.ItemB1 = 0
                If optB11.Checked = True Then r.ItemB1 = 1
                If r.ItemB1 <> .ItemB1 Then
                    .ItemB1 = r.ItemB1
                    ChangOk = True
                End If

                ' This inner With names the same patientR object. It cascades B1 onto every B2 and
                ' C field. A stored B1 of "0" fills them with "0", with C6B1 set to 0 and C6B2 to
                ' empty; any other B1 blanks them. The panels tested below run after this, so a
                ' visible C or B2 panel replaces the cascaded value with its own. ChangOk reflects
                ' only the B1 comparison above, not these cascaded values.
                With patientR
                    If .ItemB1 = "0" Then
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
                    Else
                        .ItemB2 = ""
                        .ItemC1 = ""
                        .ItemC2 = ""
                        .ItemC3 = ""
                        .ItemC4 = ""
                        .ItemC5A = ""
                        .ItemC5B = ""
                        .ItemC5C = ""
                        .ItemC5D = ""
                        .ItemC5E = ""
                        .ItemC5F = ""
                        .ItemC5G = ""
                        .ItemC5H = ""
                        .ItemC5I = ""
                        .ItemC5J = ""
                        .ItemC5K = ""
                        .ItemC5L = ""
                        .ItemC5M = ""
                        .ItemC5N = ""
                        .ItemC6A = ""
                        .ItemC6B1 = 0
                        .ItemC6B2 = ""
                    End If
                End With

            End If
            ' When B1 is also visible, .ItemB2 has just been cascaded to "0" or empty, so this
            ' compares against that value rather than the stored one. B2 and the C items are kept
            ' as the strings "0" to "3", while the D, E and H items get numbers.
            If pnlB2.Visible = True Then

                If optB20.Checked = True Then r.ItemB2 = "0"
                If optB21.Checked = True Then r.ItemB2 = "1"
                If optB22.Checked = True Then r.ItemB2 = "2"
                If r.ItemB2 <> .ItemB2 Then
                    .ItemB2 = r.ItemB2
                    ChangOk = True
                End If

            End If
            ' ValueSelected selects one of these three buttons from the first label found in
            ' lr_col2 for section C items 1 and 2.
            If GroupPanelC1.Visible = True Then

                If optC10.Checked = True Then r.ItemC1 = "0"
                If optC11.Checked = True Then r.ItemC1 = "1"
                If optC12.Checked = True Then r.ItemC1 = "2"
                If r.ItemC1 <> .ItemC1 Then
                    .ItemC1 = r.ItemC1
                    ChangOk = True
                End If

            End If
            If GroupPanelC2.Visible = True Then

                ' optc23 and optC23 name the same control, since Visual Basic ignores case in
                ' identifiers.
                If optC20.Checked = True Then r.ItemC2 = "0"
                If optC21.Checked = True Then r.ItemC2 = "1"
                If optC22.Checked = True Then r.ItemC2 = "2"
                If optc23.Checked = True Then r.ItemC2 = "3"
                If r.ItemC2 <> .ItemC2 Then
                    .ItemC2 = r.ItemC2
                    ChangOk = True
                End If

            End If
            If GroupPanelC3.Visible = True Then

                If optC30.Checked = True Then r.ItemC3 = "0"
                If optC31.Checked = True Then r.ItemC3 = "1"
                If optC32.Checked = True Then r.ItemC3 = "2"
                If optC33.Checked = True Then r.ItemC3 = "3"
                If r.ItemC3 <> .ItemC3 Then
                    .ItemC3 = r.ItemC3
                    ChangOk = True
                End If

            End If
            If pnlC5n.Visible = True Then

                If optC50.Checked = True Then r.ItemC5N = "0"
                If optC51.Checked = True Then r.ItemC5N = "1"
                If optC52.Checked = True Then r.ItemC5N = "2"
                If optC53.Checked = True Then r.ItemC5N = "3"
                If r.ItemC5N <> .ItemC5N Then
                    .ItemC5N = r.ItemC5N
                    ChangOk = True
                End If

            End If

            If GroupPanelC6.Visible = True Then

                ' C6A takes only 0 or 1 here, while ValueSelected selects optC6a1 for any nonzero
                ' stored value. So a stored 2 comes back as 1 after a save.
                If optC6a0.Checked = True Then r.ItemC6A = 0
                If optC6a1.Checked = True Then r.ItemC6A = 1

                ' Periods are removed before CLng, so "12.5" becomes 125. Text that CLng cannot
                ' read, including empty text, throws and ends the click before either UPDATE runs.
                ' The conversion runs only when the raw text differs from r.ItemC6B1.
                If txtC6b1.Text <> r.ItemC6B1 Then r.ItemC6B1 = CLng(Replace(txtC6b1.Text, ".", ""))

                ' Dashes are stripped from the picker value's string form. A yyyy-mm-dd form
                ' becomes the eight-digit yyyymmdd text that ValueSelected turns back with the
                ' "0000-00-00" format.
                If Replace(dtpC6b2.Value, "-", "") <> r.ItemC6B2 Then r.ItemC6B2 = Replace(dtpC6b2.Value, "-", "")

                ' All three C6 values are read before any comparison. Each differing value is
                ' copied on its own and sets ChangOk.
                If r.ItemC6A <> .ItemC6A Then
                    .ItemC6A = r.ItemC6A
                    ChangOk = True
                End If
                If r.ItemC6B1 <> .ItemC6B1 Then
                    .ItemC6B1 = r.ItemC6B1
                    ChangOk = True
                End If
                If r.ItemC6B2 <> .ItemC6B2 Then
                    .ItemC6B2 = r.ItemC6B2
                    ChangOk = True
                End If

            End If
            If pnlDadl.Visible = True Then
                ' Each call reads one sheet row over columns 1 to 6. These are the columns
                ' ADLValueSetting ticks for scores 0 to 4 and 8. Sheet rows 0 to 9 are ADL items 1
                ' to 10.
                r.ItemD1 = SpreadValue(sprADL, 0, 1, 6)
                r.ItemD2 = SpreadValue(sprADL, 1, 1, 6)
                r.ItemD3 = SpreadValue(sprADL, 2, 1, 6)
                r.ItemD4 = SpreadValue(sprADL, 3, 1, 6)
                r.ItemD5 = SpreadValue(sprADL, 4, 1, 6)
                r.ItemD6 = SpreadValue(sprADL, 5, 1, 6)
                r.ItemD7 = SpreadValue(sprADL, 6, 1, 6)
                r.ItemD8 = SpreadValue(sprADL, 7, 1, 6)
                r.ItemD9 = SpreadValue(sprADL, 8, 1, 6)
                r.ItemD10 = SpreadValue(sprADL, 9, 1, 6)

                ' The ADL total is worked out from items 5, 6, 8 and 10 only. The other six items
                ' do not feed into it.
                r.Adl2 = newADLGaesan(r.ItemD5, r.ItemD6, r.ItemD8, r.ItemD10, Nothing, False)

                ' Each of the ten items is compared separately, so changing one cell copies only
                ' that item and sets ChangOk.
                If r.ItemD1 <> .ItemD1 Then
                    .ItemD1 = r.ItemD1
                    ChangOk = True
                End If
                If r.ItemD2 <> .ItemD2 Then
                    .ItemD2 = r.ItemD2
                    ChangOk = True
                End If
                If r.ItemD3 <> .ItemD3 Then
                    .ItemD3 = r.ItemD3
                    ChangOk = True
                End If
                If r.ItemD4 <> .ItemD4 Then
                    .ItemD4 = r.ItemD4
                    ChangOk = True
                End If
                If r.ItemD5 <> .ItemD5 Then
                    .ItemD5 = r.ItemD5
                    ChangOk = True
                End If
                If r.ItemD6 <> .ItemD6 Then
                    .ItemD6 = r.ItemD6
                    ChangOk = True
                End If
                If r.ItemD7 <> .ItemD7 Then
                    .ItemD7 = r.ItemD7
                    ChangOk = True
                End If
                If r.ItemD8 <> .ItemD8 Then
                    .ItemD8 = r.ItemD8
                    ChangOk = True
                End If
                If r.ItemD9 <> .ItemD9 Then
                    .ItemD9 = r.ItemD9
                    ChangOk = True
                End If
                If r.ItemD10 <> .ItemD10 Then
                    .ItemD10 = r.ItemD10
                    ChangOk = True
                End If

            End If
            If GroupPanelD11.Visible = True Then
                ' ValueSelected selects optD110 for section B item 1, and optD111 for section D
                ' item 1 when lr_col1 is 1.
                If optD110.Checked = True Then r.ItemD11 = 0
                If optD111.Checked = True Then r.ItemD11 = 1
                If r.ItemD11 <> .ItemD11 Then
                    .ItemD11 = r.ItemD11
                    ChangOk = True
                End If
            End If
            If GroupPanelE1.Visible = True Then
                ' The values 0 to 3 follow the order of the four phrases that ValueSelected
                ' matches in lr_col2 for section B item 2.
                If optE10.Checked = True Then r.ItemE1 = 0
                If optE11.Checked = True Then r.ItemE1 = 1
                If optE12.Checked = True Then r.ItemE1 = 2
                If optE13.Checked = True Then r.ItemE1 = 3
                If r.ItemE1 <> .ItemE1 Then
                    .ItemE1 = r.ItemE1
                    ChangOk = True
                End If
            End If
            If GroupPanelE2.Visible = True Then
                If optE20.Checked = True Then r.ItemE2 = 0
                If optE21.Checked = True Then r.ItemE2 = 1
                If optE22.Checked = True Then r.ItemE2 = 2
                If optE23.Checked = True Then r.ItemE2 = 3
                If r.ItemE2 <> .ItemE2 Then
                    .ItemE2 = r.ItemE2
                    ChangOk = True
                End If
            End If
            If GroupPanelE3.Visible = True Then

                ' These boxes only ever set 1. An unticked box leaves r at its initial value, and
                ' the comparison below then copies that value into patientR.
                If chkE3a.Checked = True Then r.ItemE3A = 1
                If chkE3b.Checked = True Then r.ItemE3B = 1
                If chkE3c.Checked = True Then r.ItemE3C = 1

                ' H becomes 1 only when boxes a to c are unticked and the stored D to G values are
                ' all 0. D to G come from patientR, not from the form. For example, with D to G
                ' all 0, ticking only chkE3b gives H = 0, and unticking all three boxes gives H =
                ' 1.
                If chkE3a.Checked = False And chkE3b.Checked = False And
                    chkE3c.Checked = False And .ItemE3D = 0 And .ItemE3E = 0 And
                    .ItemE3F = 0 And .ItemE3G = 0 Then
                    r.ItemE3H = 1
                Else
                    r.ItemE3H = 0
                End If

                If r.ItemE3A <> .ItemE3A Then
                    .ItemE3A = r.ItemE3A
                    ChangOk = True
                End If
                If r.ItemE3B <> .ItemE3B Then
                    .ItemE3B = r.ItemE3B
                    ChangOk = True
                End If
                If r.ItemE3C <> .ItemE3C Then
                    .ItemE3C = r.ItemE3C
                    ChangOk = True
                End If
                If r.ItemE3H <> .ItemE3H Then
                    .ItemE3H = r.ItemE3H
                    ChangOk = True
                End If

            End If
            If GroupPanelF1e.Visible = True Then

                If chkF1e.Checked = True Then r.ItemF1E = 1
                If r.ItemF1E <> .ItemF1E Then
                    .ItemF1E = r.ItemF1E
                    ChangOk = True
                End If

                ' W becomes 1 only when chkF1e is unticked and every other F1 letter from A to V
                ' is 0. Every letter except E is read from patientR, so on this form only E can
                ' change W.
                If chkF1e.Checked = False And .ItemF1A = 0 And .ItemF1B = 0 And .ItemF1C = 0 And
                    .ItemF1D = 0 And .ItemF1F = 0 And .ItemF1G = 0 And .ItemF1H = 0 And
                    .ItemF1I = 0 And .ItemF1J = 0 And .ItemF1K = 0 And .ItemF1L = 0 And
                    .ItemF1M = 0 And .ItemF1N = 0 And .ItemF1O = 0 And .ItemF1P = 0 And
                    .ItemF1Q = 0 And .ItemF1R = 0 And .ItemF1S = 0 And .ItemF1T = 0 And
                    .ItemF1U = 0 And .ItemF1V = 0 Then
                    r.ItemF1W = 1
                Else
                    r.ItemF1W = 0
                End If
                If r.ItemF1W <> .ItemF1W Then
                    .ItemF1W = r.ItemF1W
                    ChangOk = True
                End If

            End If
            If GroupPanelH1.Visible = True Then

                If optH10.Checked = True Then r.ItemH1 = 0
                If optH11.Checked = True Then r.ItemH1 = 1
                If r.ItemH1 <> .ItemH1 Then
                    .ItemH1 = r.ItemH1
                    ChangOk = True
                End If

            End If
            If pnlH2.Visible = True Then

                If optH21a0.Checked = True Then r.ItemH21A = 0
                If optH21a1.Checked = True Then r.ItemH21A = 1
                ' Here the periods are stripped before the comparison as well as before CLng.
                ' Non-numeric or empty text still makes CLng throw.
                If Replace(txtH21b1.Text, ".", "") <> r.ItemH21B1 Then r.ItemH21B1 = CLng(Replace(txtH21b1.Text, ".", ""))
                ' Handled like dtpC6b2: the dashes are stripped so the value is stored as yyyymmdd
                ' text.
                If Replace(dtpH21b2.Value, "-", "") <> r.ItemH21B2 Then r.ItemH21B2 = Replace(dtpH21b2.Value, "-", "")
                If optH220.Checked = True Then r.ItemH22 = 0
                If optH221.Checked = True Then r.ItemH22 = 1
                If optH222.Checked = True Then r.ItemH22 = 2

                If r.ItemH21A <> .ItemH21A Then
                    .ItemH21A = r.ItemH21A
                    ChangOk = True
                End If
                If r.ItemH21B1 <> .ItemH21B1 Then
                    .ItemH21B1 = r.ItemH21B1
                    ChangOk = True
                End If
                If r.ItemH21B2 <> .ItemH21B2 Then
                    .ItemH21B2 = r.ItemH21B2
                    ChangOk = True
                End If
                If r.ItemH22 <> .ItemH22 Then
                    .ItemH22 = r.ItemH22
                    ChangOk = True
                End If

            End If
            If GroupPanelH3.Visible = True Then

                ' ValueSelected selects optH3a0 and optH3b0 only for an exact "X" in LPIRESULT.
                ' Any other text selects the "1" button.
                If optH3a0.Checked = True Then r.ItemH3A = 0
                If optH3a1.Checked = True Then r.ItemH3A = 1
                If optH3b0.Checked = True Then r.ItemH3B = 0
                If optH3b1.Checked = True Then r.ItemH3B = 1
                If r.ItemH3A <> .ItemH3A Then
                    .ItemH3A = r.ItemH3A
                    ChangOk = True
                End If
                If r.ItemH3B <> .ItemH3B Then
                    .ItemH3B = r.ItemH3B
                    ChangOk = True
                End If

            End If
            If pnlH4.Visible = True Then

                ' H4A and H4B hold the numbers 0 to 4, but both UPDATE statements write them
                ' quoted.
                If optH4a0.Checked = True Then r.ItemH4A = 0
                If optH4a1.Checked = True Then r.ItemH4A = 1
                If optH4a2.Checked = True Then r.ItemH4A = 2
                If optH4a3.Checked = True Then r.ItemH4A = 3
                If optH4a4.Checked = True Then r.ItemH4A = 4
                If optH4b0.Checked = True Then r.ItemH4B = 0
                If optH4b1.Checked = True Then r.ItemH4B = 1
                If optH4b2.Checked = True Then r.ItemH4B = 2
                If optH4b3.Checked = True Then r.ItemH4B = 3
                If optH4b4.Checked = True Then r.ItemH4B = 4
                If r.ItemH4A <> .ItemH4A Then
                    .ItemH4A = r.ItemH4A
                    ChangOk = True
                End If
                If r.ItemH4B <> .ItemH4B Then
                    .ItemH4B = r.ItemH4B
                    ChangOk = True
                End If

            End If
            If GroupPanelK.Visible = True Then

                ' Only chkK1j and chkK1k can be ticked by ValueSelected, from lr_col1 in section K
                ' and from lr_col4 in section B item 3.
                If chkK1a.Checked = True Then r.ItemK1A = 1
                If chkK1b.Checked = True Then r.ItemK1B = 1
                If chkK1c.Checked = True Then r.ItemK1C = 1
                If chkK1d.Checked = True Then r.ItemK1D = 1
                If chkK1e.Checked = True Then r.ItemK1E = 1
                If chkK1f.Checked = True Then r.ItemK1F = 1
                If chkK1g.Checked = True Then r.ItemK1G = 1
                If chkK1h.Checked = True Then r.ItemK1H = 1
                If chkK1i.Checked = True Then r.ItemK1I = 1
                If chkK1j.Checked = True Then r.ItemK1J = 1
                If chkK1k.Checked = True Then r.ItemK1K = 1
                ' This value is always replaced by the If below, so the chkK1l box has no effect
                ' on the saved K1L.
                If chkK1l.Checked = True Then r.ItemK1L = 1

                ' K1L records that no other K1 box is ticked. For example, ticking only chkK1j
                ' gives K1J = 1 and therefore K1L = 0.
                If r.ItemK1A = 0 And r.ItemK1B = 0 And r.ItemK1C = 0 And
                    r.ItemK1D = 0 And r.ItemK1E = 0 And r.ItemK1F = 0 And
                    r.ItemK1G = 0 And r.ItemK1H = 0 And r.ItemK1I = 0 And
                    r.ItemK1J = 0 And r.ItemK1K = 0 Then
                    r.ItemK1L = 1
                Else
                    r.ItemK1L = 0
                End If

                If r.ItemK1A <> .ItemK1A Then
                    .ItemK1A = r.ItemK1A
                    ChangOk = True
                End If
                If r.ItemK1B <> .ItemK1B Then
                    .ItemK1B = r.ItemK1B
                    ChangOk = True
                End If
                If r.ItemK1C <> .ItemK1C Then
                    .ItemK1C = r.ItemK1C
                    ChangOk = True
                End If
                If r.ItemK1D <> .ItemK1D Then
                    .ItemK1D = r.ItemK1D
                    ChangOk = True
                End If
                If r.ItemK1E <> .ItemK1E Then
                    .ItemK1E = r.ItemK1E
                    ChangOk = True
                End If
                If r.ItemK1F <> .ItemK1F Then
                    .ItemK1F = r.ItemK1F
                    ChangOk = True
                End If
                If r.ItemK1G <> .ItemK1G Then
                    .ItemK1G = r.ItemK1G
                    ChangOk = True
                End If
                If r.ItemK1H <> .ItemK1H Then
                    .ItemK1H = r.ItemK1H
                    ChangOk = True
                End If
                If r.ItemK1I <> .ItemK1I Then
                    .ItemK1I = r.ItemK1I
                    ChangOk = True
                End If
                If r.ItemK1J <> .ItemK1J Then
                    .ItemK1J = r.ItemK1J
                    ChangOk = True
                End If
                If r.ItemK1K <> .ItemK1K Then
                    .ItemK1K = r.ItemK1K
                    ChangOk = True
                End If
                If r.ItemK1L <> .ItemK1L Then
                    .ItemK1L = r.ItemK1L
                    ChangOk = True
                End If

            End If

            ' ChangOk becomes True only when a compared value differed. This method never sets it
            ' back to False, so it stays True for any later save from the same form.
            If ChangOk = True Then
                .status1 = "U"
                .status2 = "S"
            End If

            'Update lpilist
            tSql = " UPDATE lpilist SET "
            '***********更新 A 評估項目選擇 -> 更新 所有問題欄位 *******************
            If GroupPanelB1.Visible = True Then
                ' The SET list uses the same panel tests as above. Each piece ends in ", ", and
                ' the list closes with ll_adl, which has no comma, so the list stays well formed
                ' for any set of visible panels. Text columns are quoted and numeric ones are not.
                ' B1 writes every B2 and C column, including the cascaded values.
                tSql &= " ll_b1 = " & .ItemB1 & ", "
                tSql &= " ll_b2 = '" & .ItemB2 & "', "
                tSql &= " ll_c1 = '" & .ItemC1 & "', "
                tSql &= " ll_c2 = '" & .ItemC2 & "', "
                tSql &= " ll_c3 = '" & .ItemC3 & "', "
                tSql &= " ll_c4 = '" & .ItemC4 & "', "
                tSql &= " ll_c5_a = '" & .ItemC5A & "', "
                tSql &= " ll_c5_b = '" & .ItemC5B & "', "
                tSql &= " ll_c5_c = '" & .ItemC5C & "', "
                tSql &= " ll_c5_d = '" & .ItemC5D & "', "
                tSql &= " ll_c5_e = '" & .ItemC5E & "', "
                tSql &= " ll_c5_f = '" & .ItemC5F & "', "
                tSql &= " ll_c5_g = '" & .ItemC5G & "', "
                tSql &= " ll_c5_h = '" & .ItemC5H & "', "
                tSql &= " ll_c5_i = '" & .ItemC5I & "', "
                tSql &= " ll_c5_j = '" & .ItemC5J & "', "
                tSql &= " ll_c5_k = '" & .ItemC5K & "', "
                tSql &= " ll_c5_l = '" & .ItemC5L & "', "
                tSql &= " ll_c5_m = '" & .ItemC5M & "', "
                tSql &= " ll_c5_n = '" & .ItemC5N & "', "
                tSql &= " ll_c6_a = '" & .ItemC6A & "', "
                ' C6B1 is written unquoted as a number, while C6A and C6B2 are written quoted.
                tSql &= " ll_c6_b1 = " & .ItemC6B1 & ", "
                tSql &= " ll_c6_b2 = '" & .ItemC6B2 & "', "
            End If
            ' When B1 is also visible, these columns are already in the list from the block above.
            ' They appear again here with the same patientR value.
            If GroupPanelC1.Visible = True Then tSql &= " ll_c1 = '" & .ItemC1 & "', "
            If GroupPanelC2.Visible = True Then tSql &= " ll_c2 = '" & .ItemC2 & "', "
            If GroupPanelC3.Visible = True Then tSql &= " ll_c3 = '" & .ItemC3 & "', "
            If pnlC5n.Visible = True Then tSql &= " ll_c5_n = '" & .ItemC5N & "', "
            If GroupPanelC6.Visible = True Then
                tSql &= " ll_c6_a = '" & .ItemC6A & "', "
                tSql &= " ll_c6_b1 = " & .ItemC6B1 & ", "
                tSql &= " ll_c6_b2 = '" & .ItemC6B2 & "', "
            End If
            If pnlDadl.Visible = True Then
                ' The D values go in unquoted, so each one must be numeric text for the statement
                ' to parse.
                tSql &= " ll_d1 = " & .ItemD1 & ", "
                tSql &= " ll_d2 = " & .ItemD2 & ", "
                tSql &= " ll_d3 = " & .ItemD3 & ", "
                tSql &= " ll_d4 = " & .ItemD4 & ", "
                tSql &= " ll_d5 = " & .ItemD5 & ", "
                tSql &= " ll_d6 = " & .ItemD6 & ", "
                tSql &= " ll_d7 = " & .ItemD7 & ", "
                tSql &= " ll_d8 = " & .ItemD8 & ",  "
                tSql &= " ll_d9 = " & .ItemD9 & ", "
                tSql &= " ll_d10 = " & .ItemD10 & ", "
            End If
            If GroupPanelD11.Visible = True Then tSql &= " ll_d11 = " & .ItemD11 & ", "
            ' The E, F, H1, H2, H3 and K values are numeric columns and are written unquoted. The
            ' H2 date is the exception and is quoted.
            If GroupPanelE1.Visible = True Then tSql &= " ll_e1 = " & .ItemE1 & ", "
            If GroupPanelE2.Visible = True Then tSql &= " ll_e2 = " & .ItemE2 & ", "
            If GroupPanelE3.Visible = True Then
                tSql &= " ll_e3_a = " & .ItemE3A & ", "
                tSql &= " ll_e3_b = " & .ItemE3B & ", "
                tSql &= " ll_e3_c = " & .ItemE3C & ", "
                tSql &= " ll_e3_h = " & .ItemE3H & ", "
            End If
            If GroupPanelF1e.Visible = True Then
                tSql &= " ll_f1_e = " & .ItemF1E & ", "
                tSql &= " ll_f1_w = " & .ItemF1W & ", "
            End If
            If GroupPanelH1.Visible = True Then tSql &= " ll_h1 = " & .ItemH1 & ", "
            If pnlH2.Visible = True Then
                tSql &= " ll_h21_a = " & .ItemH21A & ", "
                tSql &= " ll_h21_b1 = " & .ItemH21B1 & ", "
                tSql &= " ll_h21_b2 = '" & .ItemH21B2 & "', "
                tSql &= " ll_h22 = " & .ItemH22 & ", "
            End If
            If GroupPanelH3.Visible = True Then
                tSql &= " ll_h3_a = " & .ItemH3A & ", "
                tSql &= " ll_h3_b = " & .ItemH3B & ", "
            End If
            If pnlH4.Visible = True Then
                ' H4 goes in quoted, unlike the other H items.
                tSql &= " ll_h4_a = '" & .ItemH4A & "', "
                tSql &= " ll_h4_b = '" & .ItemH4B & "', "
            End If
            If GroupPanelK.Visible = True Then
                tSql &= " ll_k1_a = " & .ItemK1A & ", "
                tSql &= " ll_k1_b = " & .ItemK1B & ", "
                tSql &= " ll_k1_c = " & .ItemK1C & ", "
                tSql &= " ll_k1_d = " & .ItemK1D & ", "
                tSql &= " ll_k1_e = " & .ItemK1E & ", "
                tSql &= " ll_k1_f = " & .ItemK1F & ", "
                tSql &= " ll_k1_g = " & .ItemK1G & ", "
                tSql &= " ll_k1_h = " & .ItemK1H & ", "
                tSql &= " ll_k1_i = " & .ItemK1I & ", "
                tSql &= " ll_k1_j = " & .ItemK1J & ", "
                tSql &= " ll_k1_k = " & .ItemK1K & ", "
                tSql &= " ll_k1_l = " & .ItemK1L & ", "

            End If
            ' Sucode and Adl2 are written on every save, whatever panels are visible, taken from
            ' patientR as it stands.
            tSql &= " ll_sucode = '" & .Sucode & "',  "
            tSql &= " ll_adl = '" & .Adl2 & "'  "
            ' The four keys come from patientR as PatientIxmetro filled them from the loaded
            ' LPILIST row, so the statement aims at that same row.
            tSql &= " WHERE ll_chart = '" & .Chart & "' "
            tSql &= " AND ll_symd = '" & .Symd & "' "
            tSql &= " AND ll_ibymd = '" & .AdmitDate & "' "
            tSql &= " AND ll_wymd = '" & .WrittenDate & "' "
            ' The lpilist update runs before the frmLPMain3 calls below.
            My_EXECUTE(LocalDbConnection, tSql, Setup.OcsDatabaseName)

            ' These calls get the chart and date from _Chart and _Symd rather than from patientR's
            ' trimmed copies. chkAnaly is ticked only around AnalysisData_Insert and is unticked
            ' straight after it.
            Call frmLPMain3.GoodData_Insert("1", _Chart, _Symd)
            frmLPMain3.chkAnaly.Checked = True
            Call frmLPMain3.AnalysisData_Insert("1", _Chart, _Symd)
            frmLPMain3.chkAnaly.Checked = False

            'Update Ltcdrglist
            tSql = " UPDATE ltcdrglist SET "
            '***********更新 A 評估項目選擇 -> 更新 所有問題欄位 *******************
            If GroupPanelB1.Visible = True Then tSql &= " ldl_b1 = " & .ItemB1 & ", "
            ' Unlike the lpilist statement, B1 here writes only ldl_b1. So ltcdrglist receives the
            ' cascaded B2 and C values only through their own visible panels.
            If pnlB2.Visible = True Then tSql &= " ldl_b2 = '" & .ItemB2 & "', "
            If GroupPanelC1.Visible = True Then tSql &= " ldl_c1 = '" & .ItemC1 & "', "
            If GroupPanelC2.Visible = True Then tSql &= " ldl_c2 = '" & .ItemC2 & "', "
            If GroupPanelC3.Visible = True Then tSql &= " ldl_c3 = '" & .ItemC3 & "', "
            If pnlC5n.Visible = True Then tSql &= " ldl_c5_n = '" & .ItemC5N & "', "
            If GroupPanelC6.Visible = True Then
                tSql &= " ldl_c6_a = '" & .ItemC6A & "', "
                tSql &= " ldl_c6_b1 = " & .ItemC6B1 & ", "
                tSql &= " ldl_c6_b2 = '" & .ItemC6B2 & "', "
            End If
            If pnlDadl.Visible = True Then
                tSql &= " ldl_d1 = " & .ItemD1 & ", "
                tSql &= " ldl_d2 = " & .ItemD2 & ", "
                tSql &= " ldl_d3 = " & .ItemD3 & ", "
                tSql &= " ldl_d4 = " & .ItemD4 & ", "
                tSql &= " ldl_d5 = " & .ItemD5 & ", "
                tSql &= " ldl_d6 = " & .ItemD6 & ", "
                tSql &= " ldl_d7 = " & .ItemD7 & ", "
                tSql &= " ldl_d8 = " & .ItemD8 & ",  "
                tSql &= " ldl_d9 = " & .ItemD9 & ", "
                tSql &= " ldl_d10 = " & .ItemD10 & ", "
            End If
            If GroupPanelD11.Visible = True Then tSql &= " ldl_d11 = " & .ItemD11 & ", "
            If GroupPanelE1.Visible = True Then tSql &= " ldl_e1 = " & .ItemE1 & ", "
            If GroupPanelE2.Visible = True Then tSql &= " ldl_e2 = " & .ItemE2 & ", "
            If GroupPanelE3.Visible = True Then
                tSql &= " ldl_e3_a = " & .ItemE3A & ", "
                tSql &= " ldl_e3_b = " & .ItemE3B & ", "
                tSql &= " ldl_e3_c = " & .ItemE3C & ", "
                tSql &= " ldl_e3_h = " & .ItemE3H & ", "
            End If
            If GroupPanelF1e.Visible = True Then
                tSql &= " ldl_f1_e = " & .ItemF1E & ", "
                tSql &= " ldl_f1_w = " & .ItemF1W & ", "
            End If
            If GroupPanelH1.Visible = True Then tSql &= " ldl_h1 = " & .ItemH1 & ", "
            If pnlH2.Visible = True Then
                tSql &= " ldl_h21_a = " & .ItemH21A & ", "
                tSql &= " ldl_h21_b1 = " & .ItemH21B1 & ", "
                tSql &= " ldl_h21_b2 = '" & .ItemH21B2 & "', "
                tSql &= " ldl_h22 = " & .ItemH22 & ", "
            End If
            If GroupPanelH3.Visible = True Then
                tSql &= " ldl_h3_a = " & .ItemH3A & ", "
                tSql &= " ldl_h3_b = " & .ItemH3B & ", "
            End If
            If pnlH4.Visible = True Then
                tSql &= " ldl_h4_a = '" & .ItemH4A & "', "
                tSql &= " ldl_h4_b = '" & .ItemH4B & "', "
            End If
            ' The K columns mirror the lpilist ones under the ldl_ prefix and use the same
            ' patientR values.
            If GroupPanelK.Visible = True Then
                tSql &= " ldl_k1_a = " & .ItemK1A & ", "
                tSql &= " ldl_k1_b = " & .ItemK1B & ", "
                tSql &= " ldl_k1_c = " & .ItemK1C & ", "
                tSql &= " ldl_k1_d = " & .ItemK1D & ", "
                tSql &= " ldl_k1_e = " & .ItemK1E & ", "
                tSql &= " ldl_k1_f = " & .ItemK1F & ", "
                tSql &= " ldl_k1_g = " & .ItemK1G & ", "
                tSql &= " ldl_k1_h = " & .ItemK1H & ", "
                tSql &= " ldl_k1_i = " & .ItemK1I & ", "
                tSql &= " ldl_k1_j = " & .ItemK1J & ", "
                tSql &= " ldl_k1_k = " & .ItemK1K & ", "
                tSql &= " ldl_k1_l = " & .ItemK1L & ", "
            End If

            ' _UserID is written quoted as the user who made the update.
            tSql &= " ldl_updateuser = " & ("'" & _UserID & "', ")
            ' DATE_FORMAT with this pattern stores the database server's current time as 14-digit
            ' yyyymmddhhmmss text. This entry ends the SET list and so has no trailing comma.
            tSql &= " ldl_updatedate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
            ' The ltcdrglist row is chosen by the unquoted _ocsKey, not by chart and date like the
            ' lpilist row.
            tSql &= " WHERE ldl_auto = " & _ocsKey & " "

            My_EXECUTE(LocalDbConnection, tSql, Setup.OcsDatabaseName)
            ' The form closes only after both updates and the two inserts have run. Calling the
            ' cancel handler means Save and Cancel share one exit.
            btnC_Click(sender, e)
        End With

    End Sub


End Class
