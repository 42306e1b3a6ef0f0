' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' PRINTER STAND-IN. A printer is a device, which this machine does not have; this plain stand-in
' takes its place. Each printed page is an A4 bitmap at 100 dpi (827 x 1169 pixels, or 1169 x 827 in
' landscape) saved as a PNG file in the folder that the environment variable SPREAD_PRINT_DIR names
' (default: the folder "printout" beside the exe, AppDomain.CurrentDomain.BaseDirectory).
' Files are named <sheet name, ASCII only, or "sheet">_<yyyyMMdd-HHmmss-fff>_<job no>_p<page>.png.

Imports System.IO
Imports System.Drawing.Imaging

Namespace FarPoint.Win.Spread

    Friend NotInheritable Class PngPrinter
        ''' <summary>The setting that names the output folder.</summary>
        Friend Const SettingName As String = "SPREAD_PRINT_DIR"
        Friend Const Dpi As Integer = 100

        Private Shared _jobCounter As Integer

        Friend ReadOnly PageWidth As Integer
        Friend ReadOnly PageHeight As Integer
        Friend ReadOnly Files As New List(Of String)

        Private ReadOnly _folder As String
        Private ReadOnly _job As String
        Private _page As Bitmap
        Private _g As Graphics
        Private _pageNo As Integer

        Friend Sub New(landscape As Boolean, jobName As String)
            PageWidth = If(landscape, 1169, 827)
            PageHeight = If(landscape, 827, 1169)
            _folder = OutputFolder()
            Directory.CreateDirectory(_folder)
            Dim n As Integer = Threading.Interlocked.Increment(_jobCounter)
            _job = SafeName(jobName) & "_" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff", Globalization.CultureInfo.InvariantCulture) & "_" & n.ToString(Globalization.CultureInfo.InvariantCulture)
        End Sub

        ''' <summary>SPREAD_PRINT_DIR, or "printout" beside the exe.</summary>
        Friend Shared Function OutputFolder() As String
            Dim d As String = Environment.GetEnvironmentVariable(SettingName)
            If String.IsNullOrWhiteSpace(d) Then d = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printout")
            Return Path.GetFullPath(d)
        End Function

        ' The job name with only ASCII letters, digits, "-" and "_" kept ("sheet" if none are left).
        Private Shared Function SafeName(s As String) As String
            Dim sb As New Text.StringBuilder()
            For Each ch As Char In If(s, "")
                If (ch >= "a"c AndAlso ch <= "z"c) OrElse (ch >= "A"c AndAlso ch <= "Z"c) OrElse (ch >= "0"c AndAlso ch <= "9"c) OrElse ch = "-"c OrElse ch = "_"c Then sb.Append(ch)
            Next
            Return If(sb.Length = 0, "sheet", sb.ToString())
        End Function

        ''' <summary>Starts a new blank page and returns its drawing surface (units: pixels at 100 dpi).</summary>
        Friend Function StartPage() As Graphics
            If _page IsNot Nothing Then EndPage()
            _page = New Bitmap(PageWidth, PageHeight, PixelFormat.Format24bppRgb)
            _page.SetResolution(Dpi, Dpi)
            _g = Graphics.FromImage(_page)
            _g.PageUnit = GraphicsUnit.Pixel
            _g.Clear(Color.White)
            _g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
            Return _g
        End Function

        ''' <summary>Ejects the page: saves it as the next PNG file.</summary>
        Friend Sub EndPage()
            If _page Is Nothing Then Return
            _pageNo += 1
            _g.Dispose()
            Dim file As String = Path.Combine(_folder, _job & "_p" & _pageNo.ToString("000", Globalization.CultureInfo.InvariantCulture) & ".png")
            _page.Save(file, ImageFormat.Png)
            _page.Dispose()
            _page = Nothing
            _g = Nothing
            Files.Add(file)
        End Sub
    End Class

End Namespace
