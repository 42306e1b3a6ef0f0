' Keeps the sprGood sheet in step with the chosen year: a year selection sets chk2019, and its
' CheckedChanged handler picks the sheet.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Private Sub cmbsMM_SelectedValueChanged(sender As Object, e As EventArgs) Handles SearchMonthBox.SelectedValueChanged
        ' And does not short-circuit, so ButtonVisible() runs on every month change, whatever
        ' OcsMode holds.
        If Not ButtonVisible() And OcsMode = "I" Then
            Application.Exit()
        End If

        ' Reached only when the application is not exiting.
        Me.Refresh()
    End Sub

    Private Sub chk2019_CheckedChanged(sender As Object, e As EventArgs) Handles chk2019.CheckedChanged
        If chk2019.CheckState = CheckState.Checked Then
            sprGood.ActiveSheetIndex = 1
        Else
            sprGood.ActiveSheetIndex = 0
        End If
    End Sub

    Private Sub cmbYear_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbYear.SelectedValueChanged
        ' Compares text, not numbers, so "2020" sets the box and "2018" clears it; changing
        ' Checked raises chk2019_CheckedChanged, which switches the sheet.
        If cmbYear.Text >= "2019" Then
            chk2019.Checked = True
        Else
            chk2019.Checked = False
        End If
    End Sub
End Class
