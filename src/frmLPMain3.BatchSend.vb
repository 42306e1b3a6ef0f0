' Sends replies in a batch, one call per month across the selected year-month range; each month is
' sent only when Setup.OcsEnabledFlag is 1, and each successful send hides the progress panel and
' shows the condition panel.
Option Strict Off
Option Explicit On

Imports cspClickCryptCSharp
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports System.Net.Mail
Imports DevComponents.DotNetBar.Metro

Partial Public Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Private Sub cmdSend_Click(sender As Object, e As EventArgs) Handles cmdSend.Click '일괄회신
        Dim i As Integer
        Dim YMFrom As Integer
        Dim YMTo As Integer

        ' Year text plus a two-digit month gives a YYYYMM integer; for example, "2023" and "3"
        ' give 202303.
        YMFrom = cmbYY1.Text + Format(Val(cmbMM1.Text), "00")
        YMTo = cmbYY2.Text + Format(Val(cmbMM2.Text), "00")
        Jogun = Val(Microsoft.VisualBasic.Left(cmbJogun.Text, 2))

        lblInfo1.Text = ""
        lblInfo2.Text = ""
        lblInfo3.Text = ""

        For i = YMFrom To YMTo
            ' Stepping past December produces month 13, so 202313 is rewritten to 202401.
            If Mid(i, 5, 2) = "13" Then
                i = Microsoft.VisualBasic.Left(i, 4) + 1 & "01"
            End If

            Select Case Setup.OcsEnabledFlag
                Case 1
                    If Ixnenex_Send(i, "") Then
                        pnlIng.Visible = False
                        pnlJogun.Visible = True
                    End If
            End Select
        Next i
    End Sub
End Class
