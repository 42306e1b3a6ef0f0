Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Only the first returned row is read, so any other rows for the same Ymd and Chart have no
    ''' effect on the display.
    ''' </summary>
    Private Sub GoodData_Display1(ByVal Ymd As String, ByVal Chart As String)
        Dim strSql As String = ""
        strSql = " SELECT * FROM LPIGOOD2 "
        ' Each argument is placed inside a quoted SQL literal with backslashes and single quotes
        ' doubled, so a quote inside the value is read as text and cannot end the literal.
        strSql &= " WHERE lg_symd = '" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "
        strSql &= " AND lg_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
        Dim dt As DataTable = modCommon.My_SELECT(modLPInspect.LocalDbConnection, strSql, modLPInspect.Setup.OcsDatabaseName)

        ' When no row matches, no button is touched, so the colours shown are still those of the
        ' previously displayed patient or date.
        If dt.Rows.Count > 0 Then
            ' Single-pair rule, checked in order: num=1 and den=1 gives blue, num=0 and den=1
            ' gives red, and num=0 and den=0 gives gray. Any other pair, for example num=1 and
            ' den=0, matches no branch and the colour stays as it was.
            If dt.Rows(0).Item("lg_mmse_num") = 1 And dt.Rows(0).Item("lg_mmse_den") = 1 Then
                btnMMSE.BackColor = Color.DodgerBlue
            ElseIf dt.Rows(0).Item("lg_mmse_num") = 0 And dt.Rows(0).Item("lg_mmse_den") = 1 Then
                btnMMSE.BackColor = Color.Red
            ElseIf dt.Rows(0).Item("lg_mmse_num") = 0 And dt.Rows(0).Item("lg_mmse_den") = 0 Then
                btnMMSE.BackColor = Color.DimGray
            End If
            ' Two pairs feed this one button. Blue wins if either pair is 1/1. Otherwise red
            ' applies if either pair is 0/1. For example, hi=0/1 and low=1/1 gives blue, because
            ' the blue branch is tested first.
            If (dt.Rows(0).Item("lg_dnhi_num") = 1 And dt.Rows(0).Item("lg_dnhi_den") = 1) Or (dt.Rows(0).Item("lg_dnlow_num") = 1 And dt.Rows(0).Item("lg_dnlow_den") = 1) Then
                btndn_H.BackColor = Color.DodgerBlue
            ElseIf (dt.Rows(0).Item("lg_dnhi_num") = 0 And dt.Rows(0).Item("lg_dnhi_den") = 1) Or (dt.Rows(0).Item("lg_dnlow_num") = 0 And dt.Rows(0).Item("lg_dnlow_den") = 1) Then
                btndn_H.BackColor = Color.Red
            ElseIf (dt.Rows(0).Item("lg_dnhi_num") = 0 And dt.Rows(0).Item("lg_dnhi_den") = 0) And (dt.Rows(0).Item("lg_dnlow_num") = 0 And dt.Rows(0).Item("lg_dnlow_den") = 0) Then
                btndn_H.BackColor = Color.DimGray
            End If
            If dt.Rows(0).Item("lg_hba1c_num") = 1 And dt.Rows(0).Item("lg_hba1c_den") = 1 Then
                btnhba1c.BackColor = Color.DodgerBlue
            ElseIf dt.Rows(0).Item("lg_hba1c_num") = 0 And dt.Rows(0).Item("lg_hba1c_den") = 1 Then
                btnhba1c.BackColor = Color.Red
            ElseIf dt.Rows(0).Item("lg_hba1c_num") = 0 And dt.Rows(0).Item("lg_hba1c_den") = 0 Then
                btnhba1c.BackColor = Color.DimGray
            End If
            If dt.Rows(0).Item("lg_bw_num") = 1 And dt.Rows(0).Item("lg_bw_den") = 1 Then
                btnweight.BackColor = Color.DodgerBlue
            ElseIf dt.Rows(0).Item("lg_bw_num") = 0 And dt.Rows(0).Item("lg_bw_den") = 1 Then
                btnweight.BackColor = Color.Red
            ElseIf dt.Rows(0).Item("lg_bw_num") = 0 And dt.Rows(0).Item("lg_bw_den") = 0 Then
                btnweight.BackColor = Color.DimGray
            End If
            ' The regular and ext pairs are merged with the same order as above: either pair at
            ' 1/1 gives blue, then either pair at 0/1 gives red, and only both pairs at 0/0 give
            ' gray.
            If (dt.Rows(0).Item("lg_adldw_num") = 1 And dt.Rows(0).Item("lg_adldw_den") = 1) Or (dt.Rows(0).Item("lg_adldw_ext_num") = 1 And dt.Rows(0).Item("lg_adldw_ext_den") = 1) Then
                btnadl1.BackColor = Color.DodgerBlue
            ElseIf (dt.Rows(0).Item("lg_adldw_num") = 0 And dt.Rows(0).Item("lg_adldw_den") = 1) Or (dt.Rows(0).Item("lg_adldw_ext_num") = 0 And dt.Rows(0).Item("lg_adldw_ext_den") = 1) Then
                btnadl1.BackColor = Color.Red
            ElseIf (dt.Rows(0).Item("lg_adldw_num") = 0 And dt.Rows(0).Item("lg_adldw_den") = 0) And (dt.Rows(0).Item("lg_adldw_ext_num") = 0 And dt.Rows(0).Item("lg_adldw_ext_den") = 0) Then
                btnadl1.BackColor = Color.DimGray
            End If
            If dt.Rows(0).Item("lg_yosil_num") = 1 And dt.Rows(0).Item("lg_yosil_den") = 1 Then
                btnyo_L.BackColor = Color.DodgerBlue
            ElseIf dt.Rows(0).Item("lg_yosil_num") = 0 And dt.Rows(0).Item("lg_yosil_den") = 1 Then
                btnyo_L.BackColor = Color.Red
            ElseIf dt.Rows(0).Item("lg_yosil_num") = 0 And dt.Rows(0).Item("lg_yosil_den") = 0 Then
                btnyo_L.BackColor = Color.DimGray
            End If
            ' The Hi and low pairs share btnNYc_H under the same two-pair precedence.
            If (dt.Rows(0).Item("lg_nycHi_num") = 1 And dt.Rows(0).Item("lg_nycHi_den") = 1) Or (dt.Rows(0).Item("lg_nyclow_num") = 1 And dt.Rows(0).Item("lg_nyclow_den") = 1) Then
                btnNYc_H.BackColor = Color.DodgerBlue
            ElseIf (dt.Rows(0).Item("lg_nycHi_num") = 0 And dt.Rows(0).Item("lg_nycHi_den") = 1) Or (dt.Rows(0).Item("lg_nyclow_num") = 0 And dt.Rows(0).Item("lg_nyclow_den") = 1) Then
                btnNYc_H.BackColor = Color.Red
            ElseIf (dt.Rows(0).Item("lg_nycHi_num") = 0 And dt.Rows(0).Item("lg_nycHi_den") = 0) And (dt.Rows(0).Item("lg_nyclow_num") = 0 And dt.Rows(0).Item("lg_nyclow_den") = 0) Then
                btnNYc_H.BackColor = Color.DimGray
            End If
            If dt.Rows(0).Item("lg_ycHi_num") = 1 And dt.Rows(0).Item("lg_ycHi_den") = 1 Then
                btnYc_H.BackColor = Color.DodgerBlue
            ElseIf dt.Rows(0).Item("lg_ycHi_num") = 0 And dt.Rows(0).Item("lg_ycHi_den") = 1 Then
                btnYc_H.BackColor = Color.Red
            ElseIf dt.Rows(0).Item("lg_ycHi_num") = 0 And dt.Rows(0).Item("lg_ycHi_den") = 0 Then
                btnYc_H.BackColor = Color.DimGray
            End If
            ' The regular and ext pairs share btnOut1 under the same two-pair precedence.
            If (dt.Rows(0).Item("lg_outdw_num") = 1 And dt.Rows(0).Item("lg_outdw_den") = 1) Or (dt.Rows(0).Item("lg_outdw_ext_num") = 1 And dt.Rows(0).Item("lg_outdw_ext_den") = 1) Then
                btnOut1.BackColor = Color.DodgerBlue
            ElseIf (dt.Rows(0).Item("lg_outdw_num") = 0 And dt.Rows(0).Item("lg_outdw_den") = 1) Or (dt.Rows(0).Item("lg_outdw_ext_num") = 0 And dt.Rows(0).Item("lg_outdw_ext_den") = 1) Then
                btnOut1.BackColor = Color.Red
            ElseIf (dt.Rows(0).Item("lg_outdw_num") = 0 And dt.Rows(0).Item("lg_outdw_den") = 0) And (dt.Rows(0).Item("lg_outdw_ext_num") = 0 And dt.Rows(0).Item("lg_outdw_ext_den") = 0) Then
                btnOut1.BackColor = Color.DimGray
            End If
            ' The lg_okyc pair drives btnYcg_H with the single-pair rule.
            If dt.Rows(0).Item("lg_okyc_num") = 1 And dt.Rows(0).Item("lg_okyc_den") = 1 Then
                btnYcg_H.BackColor = Color.DodgerBlue
            ElseIf dt.Rows(0).Item("lg_okyc_num") = 0 And dt.Rows(0).Item("lg_okyc_den") = 1 Then
                btnYcg_H.BackColor = Color.Red
            ElseIf dt.Rows(0).Item("lg_okyc_num") = 0 And dt.Rows(0).Item("lg_okyc_den") = 0 Then
                btnYcg_H.BackColor = Color.DimGray
            End If
        End If
        ' Only the local reference to the table is cleared. Nothing else in the method holds the
        ' table after this point.
        dt = Nothing
    End Sub

End Class
