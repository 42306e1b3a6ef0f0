' Turns a grid of check boxes into a summed ADL score shown in txtADL. sprADL_ButtonClicked drives
' this. It first calls SpreadCheck so each row keeps at most one checked box. It then calls
' SpreadValue on four rows to turn each row's checked column into points.
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports VB = Microsoft.VisualBasic
Imports cspModComSpread.modComSpread


Partial Public Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Returns the points for the first checked column between sCol and eCol, or "0" when none is
    ''' checked. Columns 1 to 5 give 0 to 4 and column 6 gives 8, so a check in column 4 returns
    ''' "3".
    ''' </summary>
    Private Function SpreadValue(ByVal sprObj As FpSpread, _
                                  ByVal Row As Long, _
                                      ByVal sCol As Long, _
                                      ByVal eCol As Long) As String
        Dim sSearch As String = 0
        Dim i As Long
        With sprObj.ActiveSheet
            For i = sCol To eCol
                If CStr(.Cells(Row, i).Value) = "True" Then
                    Select Case i
                        Case 1
                            sSearch = 0
                        Case 2
                            sSearch = 1
                        Case 3
                            sSearch = 2
                        Case 4
                            sSearch = 3
                        Case 5
                            sSearch = 4
                        Case 6
                            sSearch = 8
                    End Select
                    ' Only the leftmost checked column in the range counts.
                    Exit For
                End If
            Next

        End With
        Return sSearch

    End Function

    Private Sub sprADL_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprADL.ButtonClicked
        Dim sCnt As Integer
        Dim dCnt As Integer
        Dim kCnt As Integer
        Dim eCnt As Integer

        With sprADL.ActiveSheet
            ' Only a box that has just become checked clears the rest of its row. Unchecking a box
            ' leaves the row empty, so that row scores 0.
            If CStr(.Cells(e.Row, e.Column).Value) = "True" Then SpreadCheck(sprADL, e.Row, e.Column, 1, 6)

            ' Rows 4, 5, 7 and 9 are scored, and the String results convert implicitly to Integer.
            sCnt = SpreadValue(sprADL, 4, 2, 6)
            dCnt = SpreadValue(sprADL, 5, 2, 6)
            kCnt = SpreadValue(sprADL, 7, 2, 6)
            eCnt = SpreadValue(sprADL, 9, 2, 6)

            ' Example: column 3 in row 4 gives 2 and column 6 in row 5 gives 8. With the other
            ' rows empty, the box shows 10.
            txtADL.Text = sCnt + dCnt + kCnt + eCnt

        End With
    End Sub
    ''' <summary>
    ''' Sets Col to True and every other True cell of Row within sCol to eCol to False, so the row
    ''' works like a set of radio buttons.
    ''' </summary>
    Private Sub SpreadCheck(ByVal Spr As FpSpread, _
                            ByVal Row As Long, _
                            ByVal Col As Long, _
                            ByVal sCol As Long, _
                            ByVal eCol As Long)
        Dim i As Long

        With Spr.ActiveSheet
            For i = sCol To eCol
                If Col <> i Then
                    If CStr(.Cells(Row, i).Value) = "True" Then .Cells(Row, i).Value = False
                Else
                    .Cells(Row, i).Value = True
                End If
            Next
        End With

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub sprADL_CellClick(sender As Object, e As CellClickEventArgs) Handles sprADL.CellClick

    End Sub
End Class
