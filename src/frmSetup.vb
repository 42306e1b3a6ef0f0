' Shows the stored settings in column 1 of the sprSetup_Sheet1 grid, one value per row. The
' constructor fills the grid once the form is built, and SetupSetting either loads the values or
' blanks the column.
Partial Public Class frmSetup
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Private Sub ItemPanel1_ItemClick(sender As Object, e As EventArgs) Handles ItemPanel1.ItemClick

    End Sub

    ''' <summary>
    ''' SetupSetting must run after InitializeComponent, because the grid sheet only exists once the
    ''' designer code has built it.
    ''' </summary>
    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SetupSetting(1)
    End Sub

    ''' <summary>
    ''' Gubun 1 copies the Setup values into rows 0 to 16; any other value, including the default 0,
    ''' takes the clearing branch.
    ''' </summary>
    Private Sub SetupSetting(Optional Gubun As Short = 0)
        With sprSetup_Sheet1
            If Gubun = 1 Then
                ' Rows 1, 5 and 13 are never written here, so they keep whatever text the grid
                ' already holds.
                .Cells(0, 1).Text = Setup.OcsInterface
                .Cells(2, 1).Text = Setup.dbType
                .Cells(3, 1).Text = Setup.dbIP
                .Cells(4, 1).Text = Setup.dbPort

                .Cells(6, 1).Text = Setup.OcsEnabledFlag
                .Cells(7, 1).Text = Setup.OCSdbType
                .Cells(8, 1).Text = Setup.OCSdbIP
                .Cells(9, 1).Text = Setup.OCSdbPort
                .Cells(10, 1).Text = Setup.OcsDatabaseName
                .Cells(11, 1).Text = Setup.OCSID
                .Cells(12, 1).Text = Setup.OcsPassword

                .Cells(14, 1).Text = Setup.ServerIp
                .Cells(15, 1).Text = Setup.ServerUserId
                .Cells(16, 1).Text = Setup.ServerPassword
            Else
                ' Clears rows 0 through 100 inclusive, which is 101 rows and covers far more than
                ' the 17 rows the load branch fills.
                For ii As Integer = 0 To 100
                    .Cells(ii, 1).Text = ""
                Next
            End If
        End With
    End Sub


End Class
