Imports System
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Net
Imports System.Security.Cryptography
Imports cspClickCryptCSharp
Imports System.Data.Common
Imports System.Security.Cryptography.X509Certificates
Imports GrapeCity.Spreadsheet

''' <summary>
''' Starts the program that checks assessment records against rule rows: Main loads connection
''' settings, opens the local and OCS MySQL connections, pulls server settings from the setup table,
''' and makes sure LPBASE, LPISTATS, LPILIST, lpigood2, lpisk2 and LPIRESULT exist with their latest
''' columns and rule rows before any form runs. Called with arguments, it either deletes one
''' patient's stored analysis (mode "D") or opens the main form only when DataCheck finds no
''' conflicting LPILIST row. Settings, connections and argument values live in public module fields
''' the rest of the program reads. ListRecordItemsSet and newADLGaesan turn assessment rows into
''' records and ADL sums.
''' </summary>
Module modLPInspect
    ''' <summary>
    ''' Windows message number for WM_COPYDATA; together with the SendMessage import and
    ''' COPYDATASTRUCT below it describes a message that carries a block of data to another window.
    ''' </summary>
    Public Const WM_COPYDATA As Integer = &H4A
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Int64, ByVal wMsg As Int64, ByVal wParam As Int32, ByVal lParam As Object) As Int64

    ''' <summary>
    ''' Main opens this with Setup.dbIP and Setup.dbPort. OPEN_Maria_DB leaves the database out of
    ''' the connection string, so every My_SELECT and My_EXECUTE call in this module names the
    ''' database it targets, usually Setup.OcsDatabaseName. Almost all table work here, including
    ''' the TableExist lookup, runs on this connection.
    ''' </summary>
    Public LocalDbConnection As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Opened in Main from the OCS host and port; Read_Setup copies those from the local host and
    ''' port, so with the current settings both connections reach the same server with the same
    ''' account.
    ''' </summary>
    Public OcsDbConnection As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Connection to the common server, replaced as a whole by ServerConnectMariaDB. LpBaseCreate
    ''' opens it, reads the reference LPBASE rows, then closes it and sets it to Nothing, so any
    ''' later use has to go through ServerConnectMariaDB again first.
    ''' </summary>
    Public ServerDbConnection As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Path of the older settings file, read only by Read_Setup_old; Read_Setup takes its three
    ''' values from suclient.ini in the startup folder instead.
    ''' </summary>
    Public SetupFile As String = Application.StartupPath & "\setup\LPInsSetup.ini"
    Public TmpTbl As String = "LPBASE"
    Public ChangOk As Boolean = False
    ''' <summary>
    ''' Filled in two passes: Read_Setup sets the connection values, then DBEncryptType may
    ''' overwrite the encryption flags and the three server fields from the database.
    ''' </summary>
    Public Setup As rSetup
    Public ListR As ListRecord
    Public GoodR As GoodRecord
    ''' <summary>
    ''' Shared output row that ConvRecodeClear resets; its Col1 to Col15 line up with the fifteen
    ''' label and value columns of LPBASE and LPIRESULT.
    ''' </summary>
    Public ConvR As ValueConvR
    Public COMNAME As String
    Public OcsMode As String
    ''' <summary>
    ''' Taken from args(5) in Main; stays empty when the program starts without arguments.
    ''' </summary>
    Public _UserID As String
    Public _ocsKey As String
    ''' <summary>
    ''' Taken from args(7); args(6) is never read.
    ''' </summary>
    Public _ocsPath As String
    ''' <summary>
    ''' Parsed from args(8) with CLng, so a non-numeric value throws in Main before any form opens.
    ''' </summary>
    Public OcsWindowHandle As Long
    Public _ocsChart As String
    ''' <summary>
    ''' From args(9); together with _ocsChart and _ocsSymd it forms the chart, admit date and start
    ''' date key that DataCheck and DeleteList match against ll_chart, ll_ibymd and ll_symd.
    ''' </summary>
    Public OcsAdmitDate As String
    Public _ocsSymd As String
    ''' <summary>
    ''' Polled by the wait loops in VersionFileDown between files and cleared by
    ''' Client_DownloadFileCompleted; the next file is requested only while it is False.
    ''' </summary>
    Private isDownload As Boolean

    ''' <summary>
    ''' Connection settings in one place. The OCS fields are what Main passes to both OPEN_Maria_DB
    ''' calls, and the Server fields feed ServerConnectMariaDB and ServerConnection. Flag-like
    ''' fields are compared as text, such as OcsEnabledFlag = "1" in DBEncryptType and OCSdbType =
    ''' "1" in the table builders.
    ''' </summary>
    Public Structure rSetup
        Dim OcsInterface As String  ' 1: Y, N
        Dim OcsSaup As String
        Dim dbType As String ' 1: MS Access, 2: MS SqlServer, 3: MySql 4: Cache : Xpres
        Dim dbIP As String
        Dim dbPort As String
        Dim dbEncrypt As String
        Dim OcsEnabledFlag As String ' ocs=1 Shared
        Dim OcsDatabaseName As String
        Dim OCSdbType As String ' ocs=1 1: MS Access, 2: SqlServer, 3: Mysql, 4: Cache Xpress
        Dim OcsDbIp As String ' ocs Local Server IP
        Dim OCSdbPort As String
        Dim OCSID As String
        Dim OcsPassword As String
        Dim OCSEncrypt As String
        Dim ServerIp As String ' Common Server Ip
        Dim ServerUserId As String
        Dim ServerPassword As String
    End Structure

    ''' <summary>
    ''' One patient's assessment, as read from the OCS list or from LPILIST. Each Item field matches
    ''' a column named prefix plus the item in lower case, with an underscore before each sub-part,
    ''' so ItemC5A pairs with ll_c5_a and ItemF1A2B1 with ll_f1_a2_b1; ListRecordItemsSet relies on
    ''' that pattern. Numeric answers are Integer or Single, coded answers String.
    ''' </summary>
    Public Structure ListRecord
        Dim Chart As String
        Dim AdmitDate As String
        Dim Symd As String          ' 업무 시작일자 In방문일자 
        Dim WrittenDate As String
        Dim CareInsuranceCode As String
        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Age As String
        Dim Gubun As String         ' 1. LP만  2. Hh만 3. LP+Hh 오류
        Dim Stay As String
        Dim Career As String

        ''' <summary>
        ''' The header fields above and bphigh, bplow are not among the columns ListRecordItemsSet
        ''' reads, so the code that builds the record must fill them itself.
        ''' </summary>
        Dim bphigh As Integer
        Dim bplow As Integer
        Dim ItemB1 As Integer

        Dim ItemB2 As String

        Dim ItemC1 As String
        Dim ItemC2 As String
        Dim ItemC3 As String
        Dim ItemC4 As String
        Dim ItemC5A As String
        Dim ItemC5B As String
        Dim ItemC5C As String
        Dim ItemC5D As String
        Dim ItemC5E As String
        Dim ItemC5F As String
        Dim ItemC5G As String
        Dim ItemC5H As String
        Dim ItemC5I As String
        Dim ItemC5J As String
        Dim ItemC5K As String
        Dim ItemC5L As String
        Dim ItemC5M As String
        Dim ItemC5N As String

        Dim ItemC6A As String
        Dim ItemC6B1 As Integer
        Dim ItemC6B2 As String

        Dim ItemD1 As Integer
        Dim ItemD2 As Integer
        Dim ItemD3 As Integer
        Dim ItemD4 As Integer
        Dim ItemD5 As Integer
        Dim ItemD6 As Integer
        Dim ItemD7 As Integer
        Dim ItemD8 As Integer
        Dim ItemD9 As Integer
        Dim ItemD10 As Integer
        Dim ItemD11 As Integer
        Dim ItemD12A As Integer
        Dim ItemD12B As Integer
        Dim ItemD12C As Integer

        Dim ItemE1 As Integer
        Dim ItemE2 As Integer
        Dim ItemE3A As Integer
        Dim ItemE3B As Integer
        Dim ItemE3C As Integer
        Dim ItemE3D As Integer
        Dim ItemE3E As Integer
        Dim ItemE3F As Integer
        Dim ItemE3G As Integer
        Dim ItemE3H As Integer

        Dim ItemF1A As Integer
        Dim ItemF1A1A As String
        Dim ItemF1A1B1 As Integer
        Dim ItemF1A1B2 As Integer
        Dim ItemF1A2A As String
        Dim ItemF1A2B1 As Single
        Dim ItemF1A2B2 As String
        Dim ItemF1B As Integer
        Dim ItemF1C As Integer
        Dim ItemF1D As Integer
        Dim ItemF1E As Integer
        Dim ItemF1F As Integer
        Dim ItemF1G As Integer
        Dim ItemF1H As Integer
        Dim ItemF1I As Integer
        Dim ItemF1J As Integer
        Dim ItemF1K As Integer
        Dim ItemF1L As Integer
        Dim ItemF1M As Integer
        Dim ItemF1N As Integer
        Dim ItemF1O As Integer
        Dim ItemF1P As Integer
        Dim ItemF1Q As Integer
        Dim ItemF1R As Integer
        Dim ItemF1S As Integer
        Dim ItemF1T As Integer
        Dim ItemF1U As Integer
        Dim ItemF1V As Integer
        Dim ItemF1W As Integer
        Dim ItemF2A As Integer
        Dim ItemF2B As Integer
        Dim ItemF2C As Integer
        Dim ItemF2D As Integer
        Dim ItemF2E As Integer
        Dim ItemF2F As Integer
        Dim ItemF2G As Integer
        Dim ItemF2H As Integer

        Dim ItemG1A As Integer
        Dim ItemG1B As Integer
        Dim ItemG1C As Integer
        Dim ItemG1D As Integer
        Dim ItemG1E As Integer
        Dim ItemG2A As Integer
        Dim ItemG2B As Integer
        Dim ItemG2C As Integer
        Dim ItemG3A As Integer
        Dim ItemG3B As Integer
        Dim ItemG4 As Integer

        Dim ItemH1 As Integer
        Dim ItemH21A As Integer
        Dim ItemH21B1 As Single
        Dim ItemH21B2 As String
        Dim ItemH22 As Integer
        Dim ItemH3A As Integer
        Dim ItemH3B As Integer
        Dim ItemH4A As String
        Dim ItemH4B As String

        Dim ItemI1A1 As String
        Dim ItemI1A2 As String
        Dim ItemI1A3 As String
        Dim ItemI1A4 As String
        Dim ItemI1B1 As String
        Dim ItemI1B2 As String
        Dim ItemI1B3 As String
        Dim ItemI1B4 As String

        Dim ItemI2A As Integer
        Dim ItemI2B As String
        Dim ItemI3 As Integer

        Dim ItemI4A As Integer
        Dim ItemI4B As Integer
        Dim ItemI4B1 As Integer
        Dim ItemI4B2 As Integer
        Dim ItemI4C As Integer
        Dim ItemI4D As Integer
        Dim ItemI4E As Integer
        Dim ItemI5A As Integer
        Dim ItemI5B As Integer
        Dim ItemI5C As Integer
        Dim ItemI5D As Integer
        Dim ItemI5D1 As Integer
        Dim ItemI5D2 As Integer
        Dim ItemI5E As Integer
        Dim ItemI5E1 As Integer
        Dim ItemI5E2 As Integer
        Dim ItemI5F As Integer
        Dim ItemI5G As Integer

        Dim ItemJ1 As Integer

        Dim ItemK1A As Integer
        Dim ItemK1B As Integer
        Dim ItemK1C As Integer
        Dim ItemK1D As Integer
        Dim ItemK1E As Integer
        Dim ItemK1F As Integer
        Dim ItemK1G As Integer
        Dim ItemK1H As Integer
        Dim ItemK1I As Integer
        Dim ItemK1J As Integer
        Dim ItemK1K As Integer
        Dim ItemK1L As Integer

        Dim ItemK2 As Integer

        Dim FormerAdmitDate As String
        Dim Sucode As String
        Dim Adl2 As Integer
        ''' <summary>
        ''' Mirror ll_status1 and ll_status2. DataCheck treats status1 "D", or any status2 other
        ''' than "OK", as busy, and DeleteList sets status2 to "R" while it removes a patient's
        ''' rows.
        ''' </summary>
        Dim status1 As String
        Dim status2 As String

    End Structure

    ''' <summary>
    ''' Indicator counts for one assessment, kept as numerator and denominator pairs that match the
    ''' lg_*_num and lg_*_den columns of lpigood2; the text fields Adl, mmse and Hba1c match lg_adl,
    ''' lg_mmse and lg_hba1c.
    ''' </summary>
    Public Structure GoodRecord
        Dim Chart As String
        Dim IbYmd As String
        Dim Symd As String          ' 업무 시작일자 In방문일자 
        Dim Wymd As String
        Dim Suname As String
        Dim Adl As String
        Dim skok As Integer

        Dim AdlDwNumerator As Integer
        Dim AdlDwDenominator As Integer

        Dim AdlDwExtNumerator As Integer
        Dim AdlDwExtDenominator As Integer

        Dim adlup_n As Integer
        Dim adlup_d As Integer

        Dim mmse As String
        Dim mmse_n As Integer
        Dim mmse_d As Integer

        Dim yosil_n As Integer
        Dim yosil_d As Integer

        Dim DnHiNumerator As Integer
        Dim DnHiDenominator As Integer
        Dim DnLowNumerator As Integer
        Dim DnLowDenominator As Integer
        Dim YcHiNumerator As Integer
        Dim YcHiDenominator As Integer
        Dim NycHiNumerator As Integer
        Dim NycHiDenominator As Integer
        Dim nyclow_n As Integer
        Dim nyclow_d As Integer
        Dim OkycNumerator As Integer
        Dim OkycDenominator As Integer

        Dim Hba1c As String
        Dim Hba1cNumerator As Integer
        Dim Hba1cDenominator As Integer
        Dim BodyWeightNumerator As Integer
        Dim BodyWeightDenominator As Integer

        Dim OutDwNumerator As Integer
        Dim OutDwDenominator As Integer
        Dim OutDwExtNumerator As Integer
        Dim OutDwExtDenominator As Integer

        Dim down5_n As Integer
        Dim down5_d As Integer
        Dim pain_n As Integer
        Dim pain_d As Integer

        ''' <summary>
        ''' These four pairs and the three Ibilsu fields correspond to the eleven columns
        ''' LpiGoodCreate adds to an older lpigood2 and that Table_Create fills with empty values
        ''' when copying from lpigood.
        ''' </summary>
        Dim adl2019_Geaseon_n As Integer
        Dim adl2019_Geaseon_d As Integer
        Dim Adl2019UgNumerator As Integer
        Dim Adl2019UgDenominator As Integer

        Dim Ibilsu As Integer
        Dim Ibilsu_n As Integer
        Dim Ibilsu_d As Integer
    End Structure

    ''' <summary>
    ''' One output row for a rule check: patient key fields, an InsOk flag that ConvRecodeClear sets
    ''' to True, and fifteen text columns matching the fifteen lb_col labels of the rule and the
    ''' lr_col values of LPIRESULT.
    ''' </summary>
    Public Structure ValueConvR
        Dim Chart As String
        Dim AdmitDate As String
        Dim Symd As String
        Dim Suname As String
        Dim InsOk As Boolean
        Dim Col1 As String
        Dim Col2 As String
        Dim Col3 As String
        Dim Col4 As String
        Dim Col5 As String
        Dim Col6 As String
        Dim Col7 As String
        Dim Col8 As String
        Dim Col9 As String
        Dim Col10 As String
        Dim Col11 As String
        Dim Col12 As String
        Dim Col13 As String
        Dim Col14 As String
        Dim Col15 As String
    End Structure

    ''' <summary>
    ''' Layout of the data block sent with WM_COPYDATA: a caller-defined number, the byte count and
    ''' the data itself.
    ''' </summary>
    Public Structure COPYDATASTRUCT
        Dim dwData As Int64
        Dim cbData As Int64
        Dim lpData As String
    End Structure

    ''' <summary>
    ''' Start-up order matters: Read_Setup must fill Setup before the connections open, both
    ''' connections must be open before DBEncryptType and Table_Create query them, and the tables
    ''' must exist before DataCheck or DeleteList touch LPILIST. A failed Open only shows a message,
    ''' so start-up carries on and later queries run on a closed connection.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        Dim frmMain As New frmLPMain3

        Read_Setup()
        ' OPEN_Maria_DB does not put the database name into the connection string, so the name
        ' passed here has no effect on which database later queries use; each query names its own.
        OPEN_Maria_DB(LocalDbConnection, Setup.dbIP, Setup.dbPort, Setup.OcsDatabaseName, Setup.OCSID, Setup.OcsPassword)
        OPEN_Maria_DB(OcsDbConnection, Setup.OcsDbIp, Setup.OCSdbPort, Setup.OcsDatabaseName, Setup.OCSID, Setup.OcsPassword)
        ' DBEncryptType queries the setup table on LocalDbConnection, so it must follow the opens,
        ' and it must precede Table_Create because it may replace the server address and account
        ' that LpBaseCreate connects with.
        DBEncryptType()

        ' LPBase goes first and is the only table whose set-up needs the common server; the others
        ' are created from fixed SQL when missing, and LPIGOOD and LPISK actually become lpigood2
        ' and lpisk2.
        Table_Create("LPBase", Setup.OcsDatabaseName)
        Table_Create("LPIStats", Setup.OcsDatabaseName)
        Table_Create("LPIList", Setup.OcsDatabaseName)
        Table_Create("LPIGood", Setup.OcsDatabaseName)
        Table_Create("LPISK", Setup.OcsDatabaseName)
        Table_Create("LPIResult", Setup.OcsDatabaseName)

        ' GetCommandLineArgs puts the program path at index 0, so a count of 1 means no arguments.
        ' Otherwise the code reads indexes 1 to 5 and 7 to 9 and needs at least ten entries; fewer
        ' throw IndexOutOfRangeException here, before any form opens.
        If Environment.GetCommandLineArgs.Count() <> 1 Then
            Dim args() As String = Environment.GetCommandLineArgs()
            ' Positions are fixed: 1 mode, 2 key, 3 chart, 4 start date, 5 user, 7 path, 8 window
            ' handle and 9 admit date.
            OcsMode = args(1)
            _ocsKey = args(2)
            _ocsChart = args(3)
            _ocsSymd = args(4)
            _UserID = args(5)
            _ocsPath = args(7)
            OcsWindowHandle = CLng(args(8))
            OcsAdmitDate = args(9)

            ' Mode "D" removes the patient's stored analysis and ends without showing a form;
            ' every other mode opens the form, but only after DataCheck agrees.
            If OcsMode <> "D" Then
                If DataCheck() Then
                    Application.Run(frmMain)
                Else
                    ' Shown when DataCheck finds the patient's LPILIST row marked "D" or not in
                    ' status "OK"; the message tells the user someone else is analysing this
                    ' patient's assessment and to try again later, and Main then returns, ending
                    ' the program.
                    MsgBox("현재 다른 사용자가 해당 환자의 평가표를 분석하고 있습니다." & vbCrLf & "잠시후에 사용 하세요!", MsgBoxStyle.Information, "누리메디 (주)")
                End If
            Else
                ' DeleteList runs without DataCheck, so it also clears a patient whose list row is
                ' marked busy.
                DeleteList(_ocsChart, OcsAdmitDate, _ocsSymd)
            End If
        Else
            ' Without arguments the form opens directly with no DataCheck, and the OCS argument
            ' fields stay empty.
            Application.Run(frmMain)
        End If
    End Sub

    ''' <summary>
    ''' Downloads a fixed list of ten support libraries into the startup folder, one after another,
    ''' when cspClickCryptCSharp.dll is missing there. Each request uses the blocking DownloadFile
    ''' call, which overwrites an existing file of the same name, followed by a loop that sleeps
    ''' three seconds at a time while isDownload is True.
    ''' </summary>
    Private Sub VersionFileDown()
        Dim cvAdress As String = "http://www.update-server.example/lpinsupgrade/"
        If My.Application.Info.Version.ToString < "1.0.2.1" Then
            Exit Sub
        End If
        ' cspClickCryptCSharp.dll is fetched last, so its presence marks a completed set; if any
        ' earlier download throws, the marker is still absent and the next run fetches all ten
        ' again.
        If File.Exists(Application.StartupPath & "\cspClickCryptCSharp.dll") = False Then

            Dim wClient As WebClient = New WebClient
            AddHandler wClient.DownloadProgressChanged, AddressOf Client_ProgressChanged
            AddHandler wClient.DownloadFileCompleted, AddressOf Client_DownloadFileCompleted
            Try
                wClient.Encoding = System.Text.Encoding.UTF8

                ' Each of the ten blocks has the same shape: request one file only while
                ' isDownload is False, then wait in three-second steps while it is True, so the
                ' files arrive strictly in this order.
                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "DevComponents.DotNetBar2.dll"), Application.StartupPath & "\DevComponents.DotNetBar2.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.CalcEngine.dll"), Application.StartupPath & "\FarPoint.CalcEngine.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.Excel.dll"), Application.StartupPath & "\FarPoint.Excel.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.Localization.dll"), Application.StartupPath & "\FarPoint.Localization.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.PDF.dll"), Application.StartupPath & "\FarPoint.PDF.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.PluginCalendar.WinForms.dll"), Application.StartupPath & "\FarPoint.PluginCalendar.WinForms.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.Win.Chart.dll"), Application.StartupPath & "\FarPoint.Win.Chart.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.Win.dll"), Application.StartupPath & "\\FarPoint.Win.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "FarPoint.Win.Spread.dll"), Application.StartupPath & "\FarPoint.Win.Spread.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

                If isDownload = False Then wClient.DownloadFile(New Uri(cvAdress & "cspClickCryptCSharp.dll"), Application.StartupPath & "\cspClickCryptCSharp.dll")
                Do While isDownload = True
                    Thread.Sleep(3000)
                Loop

            Catch ex As System.Net.HttpListenerException
                MsgBox(ex.Message)
            Finally
                ' Finally disposes the client whether the downloads finish or an exception leaves
                ' the Try.
                wClient.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Clears the flag that the wait loops in VersionFileDown poll, releasing them to request the
    ''' next file.
    ''' </summary>
    Private Sub Client_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        isDownload = False
    End Sub

    ''' <summary>
    ''' Progress goes only to the debug output; Debug.Print calls are compiled out of release
    ''' builds.
    ''' </summary>
    Private Sub Client_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Debug.Print(e.ProgressPercentage)
    End Sub

    ''' <summary>
    ''' When OCS sharing is on, reads rows 083 to 086 and 171 of section 00 from the setup table and
    ''' copies four of them into Setup: 171 to dbEncrypt, 083 to ServerIp, 085 to ServerUserId and
    ''' 086 to ServerPassword. Each value is trimmed, and appending an empty string first turns a
    ''' null column into an empty value. A code missing from the table leaves that field as
    ''' Read_Setup set it; if a code appears twice, the later row wins.
    ''' </summary>
    Private Sub DBEncryptType()
        Dim vSql As String
        Dim dT As DataTable

        ' Read_Setup always sets this flag to "1", so with the current settings loader the lookup
        ' always runs; Read_Setup_old takes the flag from its ini file instead.
        If Setup.OcsEnabledFlag = "1" Then ' Ocs Shared
            vSql = " SELECT * FROM setup "
            vSql = vSql & " WHERE su_kwamok = '00' "
            vSql = vSql & " AND su_no in ('083', '084', '085', '086', '171') "

            dT = My_SELECT(LocalDbConnection, vSql, Setup.OcsDatabaseName)
            If dT.Rows.Count > 0 Then
                For Each r As DataRow In dT.Rows
                    If r.Item("su_no") = "171" Then
                        Setup.dbEncrypt = Trim(r.Item("su_value") & "")
                    End If
                    If r.Item("su_no") = "083" Then
                        Setup.ServerIp = Trim(r.Item("su_value") & "")
                    End If
                    If r.Item("su_no") = "085" Then
                        Setup.ServerUserId = Trim(r.Item("su_value") & "")
                    End If
                    If r.Item("su_no") = "086" Then
                        Setup.ServerPassword = Trim(r.Item("su_value") & "")
                    End If

                    '   dbId encrypt 설정값
                Next
                ' OCSEncrypt mirrors dbEncrypt, but only when at least one row came back; with no
                ' rows both keep their earlier values.
                Setup.OCSEncrypt = Setup.dbEncrypt
            End If
        End If

    End Sub

    ''' <summary>
    ''' Decides whether this run may open the form for the chart, admit date and start date passed
    ''' on the command line. No matching LPILIST row means a fresh patient and returns True.
    ''' Otherwise only the first row counts: it returns True when ll_status1 is not "D" and
    ''' ll_status2 is "OK". For example status1 "" with status2 "OK" passes, while status2 "R",
    ''' which DeleteList sets during removal, fails.
    ''' </summary>
    Private Function DataCheck() As Boolean
        Dim sql As String = ""
        Dim dT As DataTable
        DataCheck = False

        sql = " SELECT * FROM LPILIST "
        ' EscapeString keeps quotes in the arguments part of the value rather than the SQL, and
        ' appending an empty string first turns a Nothing argument into an empty value.
        sql = sql & " WHERE ll_chart = '" & MySqlHelper.EscapeString(_ocsChart & "") & "' "
        sql = sql & " AND ll_ibymd = '" & MySqlHelper.EscapeString(OcsAdmitDate & "") & "' "
        sql = sql & " AND ll_symd = '" & MySqlHelper.EscapeString(_ocsSymd & "") & "' "

        dT = My_SELECT(LocalDbConnection, sql, Setup.OcsDatabaseName)
        If dT.Rows.Count > 0 Then
            If Trim(dT.Rows(0)("ll_status1") & "") <> "D" And Trim(dT.Rows(0)("ll_status2") & "") = "OK" Then
                DataCheck = True
            End If
        Else
            DataCheck = True
        End If

        dT = Nothing

    End Function

    ''' <summary>
    ''' Older settings loader reading four numbered sections of LPInsSetup.ini into Setup. Because
    ''' IniFile_Read writes "01" for any key it cannot read, running it against a file without a key
    ''' adds that key to the file with the value "01".
    ''' </summary>
    Public Sub Read_Setup_old()

        Setup.OcsInterface = Trim(IniFile_Read(SetupFile, "001", "INTERFACE"))
        Setup.OcsSaup = Trim(IniFile_Read(SetupFile, "001", "INTERFACESAUP"))

        Setup.dbType = Trim(IniFile_Read(SetupFile, "002", "DATABASE"))
        Setup.dbIP = Trim(IniFile_Read(SetupFile, "002", "DBIP"))
        Setup.dbPort = Trim(IniFile_Read(SetupFile, "002", "DBPORT"))

        Setup.OcsEnabledFlag = Trim(IniFile_Read(SetupFile, "003", "OCS"))
        Setup.OcsDatabaseName = Trim(IniFile_Read(SetupFile, "003", "DBNAME"))
        Setup.OCSdbType = Trim(IniFile_Read(SetupFile, "003", "DATABASE"))
        Setup.OcsDbIp = Trim(IniFile_Read(SetupFile, "003", "DBIP"))
        Setup.OCSdbPort = Trim(IniFile_Read(SetupFile, "003", "DBPORT"))
        Setup.OCSID = Trim(IniFile_Read(SetupFile, "003", "ID"))
        Setup.OcsPassword = Trim(IniFile_Read(SetupFile, "003", "PW"))

        Setup.ServerIp = Trim(IniFile_Read(SetupFile, "004", "SERVERIP"))
        Setup.ServerUserId = Trim(IniFile_Read(SetupFile, "004", "SERVERID"))
        Setup.ServerPassword = Trim(IniFile_Read(SetupFile, "004", "SERVERPW"))
    End Sub

    ''' <summary>
    ''' Current settings loader: only the database type, host and port come from section "0002" of
    ''' suclient.ini in the startup folder, and everything else is fixed. The OCS type, host and
    ''' port are copied from the local ones, so both connections in Main go to the same server. A
    ''' missing key comes back as "01" from IniFile_Read, so a file without the host key yields the
    ''' host "01".
    ''' </summary>
    Public Sub Read_Setup()
        Dim SuDir As String = Application.StartupPath

        Setup.OcsInterface = "Y"
        Setup.OcsSaup = "01"

        Setup.dbType = Trim(IniFile_Read(SuDir & "\suclient.ini", "0002", "05"))
        Setup.dbIP = Trim(IniFile_Read(SuDir & "\suclient.ini", "0002", "02"))
        Setup.dbPort = Trim(IniFile_Read(SuDir & "\suclient.ini", "0002", "106"))

        Setup.OcsEnabledFlag = "1"
        Setup.OcsDatabaseName = "cs2002"
        Setup.OCSdbType = Setup.dbType
        Setup.OcsDbIp = Setup.dbIP
        Setup.OCSdbPort = Setup.dbPort
        ' The OCS database name, account and password are fixed here, and Main uses this one
        ' account for both connections.
        Setup.OCSID = "csuser"
        Setup.OcsPassword = "DB_PASSWORD_PLACEHOLDER"

    End Sub

    ''' <summary>
    ''' Opens an ODBC connection for the given database type; only type 3 does anything, through
    ''' OPEN_Mysql_DB, and other types leave Con as it was. DBType is text compared with numeric
    ''' cases, so "3" matches Case 3 through VB's conversion, while text that is not a number throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub DB_Connection(ByVal DBType As String, ByVal Con As OdbcConnection, ByVal dbIP As String, ByVal dbPort As String, ByVal dbNm As String, ByVal dbId As String, ByVal dbPw As String)
        Select Case DBType
            Case 4

            Case 3
                OPEN_Mysql_DB(Con, dbIP, dbPort, dbNm, dbId, dbPw)
            Case 3

        End Select
    End Sub

    ''' <summary>
    ''' Reads one value from an ini file into a 255-character buffer, so at most 254 characters come
    ''' back and longer values are cut short. When the read returns no characters, whether the key
    ''' is missing or empty, it writes "01" to that key and reads again, so the caller gets "01" and
    ''' the file keeps it from then on.
    ''' </summary>
    Public Function IniFile_Read(ByVal iniFile As String, ByVal iniSec As String, ByVal iniCode As String) As String
        ' ini 정보 조회
        Dim TmpBuf As New StringBuilder(255)
        Dim CharsReturned As Int32
        Dim TmpStr As String = ""

        CharsReturned = GetPrivateProfileString(iniSec, iniCode, TmpStr, TmpBuf, 255, iniFile)

        If CharsReturned = 0 Then
            IniFile_Write(iniFile, iniSec, iniCode, "01")
            TmpStr = ""
            GetPrivateProfileString(iniSec, iniCode, TmpStr, TmpBuf, 255, iniFile)

        End If

        Return TmpBuf.ToString()


    End Function

    ''' <summary>
    ''' Thin wrapper that writes one key; IniFile_Read calls it to store "01" as the default for an
    ''' unreadable key.
    ''' </summary>
    Public Sub IniFile_Write(ByVal iniFile As String, ByVal section As String, ByVal key As String, ByVal value As String)
        WritePrivateProfileString(section, key, value, iniFile)
    End Sub

    ''' <summary>
    ''' Builds a new connection to the common server from Setup.ServerIp, ServerUserId and
    ''' ServerPassword, on the fixed port 3108 and database certification, and hands it back through
    ''' svCon. Open errors are swallowed, and the Finally block assigns the connection and returns
    ''' "Y" in every case, so callers learn whether it opened only from svCon.State, as LpBaseCreate
    ''' does.
    ''' </summary>
    Public Function ServerConnectMariaDB(ByRef svCon As MySql.Data.MySqlClient.MySqlConnection, Optional ByVal dbIP As String = "", Optional ByVal dbPort As String = "3306", Optional ByVal dbName As String = "") As String
        Dim ConString As String
        Dim tmpCon As New MySql.Data.MySqlClient.MySqlConnection
        Try
            ConString = "SERVER=" & Setup.ServerIp & ";"
            ConString = ConString & "PORT=3108;"
            ConString = ConString & "UID=" & Setup.ServerUserId & ";"
            ConString = ConString & "PWD=" & Setup.ServerPassword & ";"
            ConString = ConString & "DATABASE=certification;"
            ConString = ConString & "ALLOW USER VARIABLES=TRUE;"
            tmpCon.ConnectionString = ConString
            tmpCon.Open()
        Catch ex As Exception

        Finally
            ' The caller's previous connection object is replaced here, not closed; LpBaseCreate
            ' closes and clears its own when it is done.
            svCon = tmpCon
            tmpCon = Nothing
            ServerConnectMariaDB = "Y"
        End Try
    End Function

    ''' <summary>
    ''' Opens an ODBC connection to the common server's test database on port 3306 with the server
    ''' account from Setup, the same database LpBaseCreate reads the reference LPBASE from.
    ''' </summary>
    Private Sub ServerConnection(ByRef Con As OdbcConnection)
        OPEN_Mysql_DB(Con, Setup.ServerIp, "3306", "test", Setup.ServerUserId, Setup.ServerPassword)
    End Sub

    ''' <summary>
    ''' Builds a DSN-less ODBC connection string for the MySQL ODBC 3.51 driver and opens Con, with
    ''' the database name lower-cased first. An open failure is reported with MsgBox and swallowed,
    ''' leaving Con closed, so callers have to check its State.
    ''' </summary>
    Private Sub OPEN_Mysql_DB(ByVal Con As OdbcConnection, ByVal dbIp As String, ByVal dbPort As String, ByVal dbNm As String, ByVal dbID As String, ByVal dbPw As String)
        Dim ConStr As String = ""

        ConStr = "DRIVER={MySQL ODBC 3.51 Driver};"
        ConStr = ConStr & "SERVER=" & dbIp & ";"
        ConStr = ConStr & "PORT=" & dbPort & ";"
        ConStr = ConStr & "UID=" & dbID & ";"
        ConStr = ConStr & "PWD=" & dbPw & ";"
        ConStr = ConStr & "DATABASE=" & LCase(dbNm) & ";"
        ConStr = ConStr & "OPTION=16427"

        Con.ConnectionString = ConStr
        Try
            Con.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a MySql.Data connection to the given host and port with the given account. As with the
    ''' ODBC version, a failed Open only shows the error and leaves the connection closed, and
    ''' start-up goes on.
    ''' </summary>
    Private Sub OPEN_Maria_DB(ByVal Con As MySql.Data.MySqlClient.MySQLConnection, ByVal dbIp As String, ByVal dbPort As String, ByVal dbNm As String, ByVal dbID As String, ByVal dbPw As String)
        Dim ConStr As String = ""
        ' A host that is neither "localhost" in any letter case nor all digits once dots are
        ' removed is treated as a computer name and resolved through ComputerIPSeek; when that
        ' returns no numeric address the name itself is used. A dotted numeric address passes
        ' IsNumeric after its dots are removed and is used unchanged.
        If UCase(dbIp) <> "LOCALHOST" And IsNumeric(Replace(dbIp, ".", "")) = False Then

            Dim resolvedIp As String = ComputerIPSeek(dbIp)
            If resolvedIp <> "" Then dbIp = resolvedIp
        End If

        ConStr = "SERVER=" & dbIp & ";"
        ConStr = ConStr & "PORT=" & dbPort & ";"
        ConStr = ConStr & "UID=" & dbID & ";"
        ConStr = ConStr & "PWD=" & dbPw & ";"
        ' Allow User Variables lets SQL sent on this connection use @variables instead of having
        ' them read as unset parameters.
        ConStr = ConStr & "ALLOW USER VARIABLES=TRUE;"

        Con.ConnectionString = ConStr
        Try
            Con.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates or migrates one of the program's tables, chosen by upper-cased name. Any exception
    ''' in a branch ends in a single MsgBox, skips the rest of that branch, and Main moves on to the
    ''' next table. Each step checks before it writes, so on an up-to-date database repeated starts
    ''' change nothing, though the LPBASE branch still opens a server connection every time.
    ''' </summary>
    Public Sub Table_Create(ByVal Tblname As String, ByVal DBNm As String)
        Dim sql As String = ""
        Dim dT As DataTable
        Try
            Select Case UCase(Tblname)
                Case "LPBASE"
                    ' LpBaseCreate needs the common server; if it cannot connect it returns
                    ' without touching LPBASE, and on a database that has no LPBASE yet the
                    ' selects below then have no table to read.
                    LpBaseCreate(LCase(Tblname), DBNm)

                    sql = " SELECT lb_sql FROM LPBASE "
                    sql = sql & " WHERE  lb_index = '4' AND lb_index2 = '16' "

                    dT = My_SELECT(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    If dT.Rows.Count > 0 Then
                        ' Forces rule 4/16 to this exact condition text; comparing first means the
                        ' UPDATE only runs when the stored text differs.
                        If Trim(dT.Rows(0)("lb_sql") & "") <> "ll_i4_c =1 and ll_i5_f = 0" Then
                            sql = " UPDATE LPBASE SET lb_sql = 'll_i4_c =1 and ll_i5_f = 0'  "
                            sql = sql & " WHERE  lb_index = '4' AND lb_index2 = '16' "
                            My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                        End If
                    End If

                    sql = " SELECT lb_sql FROM LPBASE "
                    sql = sql & " WHERE  lb_index = '4' AND lb_index2 = '05' "

                    dT = My_SELECT(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    If dT.Rows.Count > 0 Then
                        ' Rule 4/05 still holding the ll_f1_g text marks a database not yet moved
                        ' to ll_f1_j; then both 4/05 (ll_adl 8 to 10) and 3/04 (ll_adl 15 to 17)
                        ' are rewritten together. Afterwards this check no longer matches, so the
                        ' pair is rewritten only once.
                        If Trim(dT.Rows(0)("lb_sql") & "") = "ll_f1_g=1 and (ll_adl >= 8 and ll_adl<= 10)" Then
                            sql = " UPDATE LPBASE SET lb_sql = 'll_f1_j=1 and (ll_adl >= 8 and ll_adl<= 10)' "
                            sql = sql & " WHERE  lb_index = '4' AND lb_index2 = '05' "
                            My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                            sql = " UPDATE LPBASE SET lb_sql = 'll_f1_j=1 and (ll_adl >= 15 and ll_adl<= 17)' "
                            sql = sql & " WHERE  lb_index = '3' AND lb_index2 = '04' "
                            My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                        End If
                    End If

                    '체중 측정일자 오류 Insert
                    sql = " SELECT lb_sql FROM LPBASE "
                    sql = sql & " WHERE  lb_index = 'H' AND lb_index2 = '02' "

                    dT = My_SELECT(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    ' Weight-date rule H/02 is inserted when missing, or replaced when it still
                    ' holds the one-sided check. MySQL's DATEDIFF(a, b) is a minus b in days, so
                    ' the new condition flags a weight date more than 7 days after the writing
                    ' date (10 days after gives 10) or any day before it (3 days before gives -3).
                    If dT.Rows.Count = 0 Then
                        ' REPLACE INTO with positional values, so the 22 values must follow
                        ' LPBASE's column order: lb_index, lb_index2, lb_myung, lb_sql,
                        ' lb_comment, lb_info, lb_col1 to lb_col15, lb_visible. LpBaseCreate adds
                        ' lb_info right after lb_comment and appends lb_visible, so older tables
                        ' end up in the same order.
                        sql = " REPLACE INTO LPBASE VALUES ( "
                        sql = sql & " 'H', '02', '체중측정 일자 오류', 'datediff(ll_h21_b2, ll_wymd) > 7 OR datediff(ll_h21_b2, ll_wymd) <0', '체중측정일이 평가표 관찰 기간이 아닌 환자',  "
                        sql = sql & " '체중측정일이 평가표 관찰 기간이 아닌 환자 리스트', '평가표 작성일', '체중측정일', '체중 측정 가능기간', '', '',  "
                        sql = sql & " '', '', '', '', '',  '', '', '', '', '', '0'  ) "
                        My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    Else
                        If Trim(dT.Rows(0)("lb_sql") & "") = "datediff(ll_h21_b2, ll_wymd) > 7" Then
                            sql = " REPLACE INTO LPBASE VALUES ( "
                            sql = sql & " 'H', '02', '체중측정 일자 오류', 'datediff(ll_h21_b2, ll_wymd) > 7 OR datediff(ll_h21_b2, ll_wymd) <0', '체중측정일이 평가표 관찰 기간이 아닌 환자',  "
                            sql = sql & " '체중측정일이 평가표 관찰 기간이 아닌 환자 리스트', '평가표 작성일', '체중측정일', '체중 측정 가능기간', '', '',  "
                            sql = sql & " '', '', '', '', '',  '', '', '', '', '', '0'  ) "
                            My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                        End If
                    End If

                    '전월 평가표 비교 해당월 평가표의 질병 누락 Insert
                    sql = " SELECT lb_sql FROM LPBASE "
                    sql = sql & " WHERE  lb_index = 'F' AND lb_index2 = '02' "

                    dT = My_SELECT(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    ' Rule F/02 has an empty condition text and uses lb_col1 to lb_col12 for
                    ' twelve condition names; it is only inserted when absent, so later edits to
                    ' the row survive restarts.
                    If dT.Rows.Count = 0 Then
                        sql = " REPLACE INTO LPBASE VALUES ( "
                        sql = sql & " 'F', '02', '전월 평가표 비교 해당월 평가표의 질병 누락', '', '전월 평가표 비교 해당월 평가표의 질병 누락 환자',  "
                        sql = sql & " '전월 평가표 비교 해당월 평가표의 질병 누락 환자 리스트', '사지마비', '편마비', '뇌성마비', '파킨슨병', '척수손상',  "
                        sql = sql & " '중증근무력증', '근육의 원발성장애', '다발경화증', '헌팅톤병', '운동실조',  '근육위축', '안근마비', '', '', '', '0'  ) "
                        My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    End If

                Case "LPISTATS"
                    ' LPISTATS and LPILIST are created whole from fixed SQL when absent; an
                    ' existing table is left exactly as it is, with no columns added.
                    If TableExist(LocalDbConnection, DBNm, Tblname) = False Then
                        LpiStatsCreate(Tblname, DBNm)
                    End If

                Case "LPILIST"
                    If TableExist(LocalDbConnection, DBNm, Tblname) = False Then
                        LpiListCreate(Tblname, DBNm)
                    End If


                Case "LPIGOOD"
                    ' The live table is lpigood2; when it is first created and an older lpigood
                    ' exists, its rows are copied across. The SELECT names lpigood's 38 columns
                    ' and appends 11 empty values for the newer columns, because REPLACE INTO ...
                    ' SELECT without a column list fills lpigood2's 49 columns by position.
                    If TableExist(LocalDbConnection, DBNm, "lpigood2") = False Then
                        LpiGoodCreate("lpigood2", DBNm)
                        If TableExist(LocalDbConnection, DBNm, "lpigood") = True Then
                            Sql = " REPLACE INTO LPIGOOD2  "
                            sql = sql & " SELECT lg_chart, lg_ibymd,lg_symd,lg_wymd,lg_suname, lg_adl,lg_adldw_num,lg_adldw_den,"
                            sql = sql & " lg_adldw_ext_num, lg_adldw_ext_den, lg_adlup_num, lg_adlup_den, lg_mmse, lg_mmse_num, lg_mmse_den, lg_yosil_num, "
                            sql = sql & " lg_yosil_den, lg_dnHi_num, lg_dnHi_den, lg_dnlow_num, lg_dnlow_den, lg_ycHi_num, lg_ycHi_den, lg_nycHi_num, lg_nycHi_den, "
                            sql = sql & " lg_nyclow_num, lg_nyclow_den, lg_okyc_num, lg_okyc_den, lg_hba1c, lg_hba1c_num, lg_hba1c_den, lg_bw_num,lg_bw_den,lg_outdw_num,"
                            sql = sql & " lg_outdw_den,lg_outdw_ext_num,lg_outdw_ext_den, '', '', '', '', '', '', '', '', '', '', ''  FROM lpigood "

                            My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                        End If
                    End If


                Case "LPISK"
                    ' Same pattern for lpisk2: the old lpisk rows are copied with an empty
                    ' lk_specialcode appended. Errors in the copy are ignored, so a failed copy
                    ' leaves lpisk2 without the old rows but lets start-up continue.
                    If TableExist(LocalDbConnection, DBNm, "LPISK2") = False Then
                        LpiSkCreate("lpisk2", DBNm)
                        If TableExist(LocalDbConnection, DBNm, "LPISK") = True Then
                            Try
                                sql = " REPLACE INTO lpisk2  "
                                sql = sql & " SELECT lk_chart, lk_symd, lk_dup, lk_skymd, lk_skcode, '' FROM lpisk "
                                My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                            Catch ex As Exception

                            End Try

                        End If
                    End If

                Case "LPIRESULT"
                    ' LPIRESULT is created once when absent and otherwise left unchanged.
                    If TableExist(LocalDbConnection, DBNm, Tblname) = False Then
                        LpiResultCreate(Tblname, DBNm)
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks the table up in INFORMATION_SCHEMA.tables by schema and name and returns True when at
    ''' least one row comes back. The lookup runs on LocalDbConnection, which is also what every
    ''' caller here passes; tCon is only checked for being closed, which shows a message but does
    ''' not stop the lookup.
    ''' </summary>
    Public Function TableExist(ByVal tCon As MySql.Data.MySqlClient.mysqlconnection, ByVal DBName As String, ByVal TbName As String) As Boolean
        Dim sql As String = ""
        Dim dT As DataTable
        Dim Sql2 As String
        TableExist = False
        If tCon.State = ConnectionState.Closed Then
            MsgBox("Connection Close")
        End If
        Sql2 = " SELECT * FROM INFORMATION_SCHEMA.tables "
        Sql2 = Sql2 & " WHERE table_schema = '" & DBName & "' "
        Sql2 = Sql2 & " AND table_name = '" & TbName & "' "
        dT = My_SELECT(LocalDbConnection, Sql2, DBName)

        If dT.Rows.Count = 0 Then
            TableExist = False
        Else
            TableExist = True
        End If
    End Function

    ''' <summary>
    ''' Brings the local LPBASE rule table in line with the reference copy in the common server's
    ''' test database, returning at once when the server cannot be reached. The lb_visible column
    ''' decides the path: present means nothing more to do; missing from an existing table means it
    ''' is added and the one-time migration below runs; no table means it is created and filled row
    ''' by row from the server. Every path past the connection check closes the server connection
    ''' and sets it to Nothing.
    ''' </summary>
    Private Sub LpBaseCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""
        Dim dT As DataTable
        Dim tIndex As String = ""
        Dim tIndex2 As String = ""
        ServerConnectMariaDB(ServerDbConnection, "", "3306", "")
        If ServerDbConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If

        ' The branches read FieldExist's result as 1 for column present, 2 for table present
        ' without the column, and anything else for no table. lb_info is handled first so an older
        ' table gains it right after lb_comment, keeping the positional inserts in Table_Create in
        ' order.
        Select Case FieldExist(LocalDbConnection, DBNm, Tbl, "lb_info")
            Case 1

            Case 2
                sql = " ALTER TABLE " & DBNm & "." & Tbl & " "
                sql = sql & " ADD lb_info TEXT  AFTER lb_comment"
                My_EXECUTE(LocalDbConnection, sql, DBNm)
        End Select

        Select Case FieldExist(LocalDbConnection, DBNm, Tbl, "lb_visible")
            Case 1
                ServerDbConnection.Close()
                ServerDbConnection = Nothing
                Exit Sub
            Case 2
                sql = " ALTER TABLE " & DBNm & "." & Tbl & " "
                sql = sql & " ADD lb_visible CHAR(1) DEFAULT '0' "
                My_EXECUTE(LocalDbConnection, sql, DBNm)

            Case Else
                ' lb_index plus lb_index2 is the primary key, which lets the REPLACE INTO
                ' statements in Table_Create overwrite exactly one rule.
                sql = " CREATE TABLE lpbase ( "
                sql = sql & " lb_index CHAR(2) NOT NULL, "
                sql = sql & " lb_index2 CHAR(2) NOT NULL, "
                sql = sql & " lb_myung VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_sql VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_comment VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_info TEXT, "
                sql = sql & " lb_col1 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col2 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col3 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col4 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col5 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col6 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col7 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col8 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col9 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col10 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col11 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col12 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col13 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col14 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_col15 VARCHAR(255) DEFAULT ' ', "
                sql = sql & " lb_visible CHAR(1) DEFAULT '0', "
                sql = sql & " PRIMARY KEY (lb_index, lb_index2) ) "
                sql = sql & " ENGINE=Aria TRANSACTIONAL=1 ROW_FORMAT=page "
                My_EXECUTE(LocalDbConnection, sql, DBNm)

                '임시로 shared db에 lpbase insert
                sql = " SELECT * FROM LPBASE  "
                sql = sql & " ORDER BY lb_index, lb_index2  "
                ' Every server row is copied with its values in the table's column order, read
                ' from database test through ServerDbConnection.
                dT = My_SELECT(ServerDbConnection, sql, "test")

                If dT.Rows.Count > 0 Then
                    For Each r As DataRow In dT.Rows
                        sql = " INSERT INTO LPBASE VALUES ( "
                        sql = sql & " '" & Trim(r.Item("lb_index") & "") & "', '" & Trim(r.Item("lb_index2") & "") & "', '" & Trim(r.Item("lb_myung") & "") & "', '" & Trim(r.Item("lb_sql") & "") & "', '" & Trim(r.Item("lb_comment") & "") & "',  "
                        sql = sql & " '" & Trim(r.Item("lb_info") & "") & "', '" & Trim(r.Item("lb_col1") & "") & "', '" & Trim(r.Item("lb_col2") & "") & "', '" & Trim(r.Item("lb_col3") & "") & "', '" & Trim(r.Item("lb_col4") & "") & "', '" & Trim(r.Item("lb_col5") & "") & "',  "
                        sql = sql & " '" & Trim(r.Item("lb_col6") & "") & "', '" & Trim(r.Item("lb_col7") & "") & "', '" & Trim(r.Item("lb_col8") & "") & "', '" & Trim(r.Item("lb_col9") & "") & "', '" & Trim(r.Item("lb_col10") & "") & "',  "
                        sql = sql & " '" & Trim(r.Item("lb_col11") & "") & "', '" & Trim(r.Item("lb_col12") & "") & "', '" & Trim(r.Item("lb_col13") & "") & "', '" & Trim(r.Item("lb_col14") & "") & "', '" & Trim(r.Item("lb_col15") & "") & "', '" & Trim(r.Item("lb_visible") & "") & "'  ) "
                        My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    Next
                End If
                dT = Nothing

                ServerDbConnection.Close()
                ServerDbConnection = Nothing
                ' A freshly copied table already matches the server, so the migration below is
                ' skipped on this path.
                Exit Sub

        End Select

        ' One-time migration, reached only in the run that adds lb_visible: copy each rule's
        ' lb_info from the server, then apply a fixed list of corrections to conditions, labels
        ' and visibility.
        sql = " SELECT * FROM LPBASE  "
        sql = sql & " ORDER BY lb_index, lb_index2  "
        dT = My_SELECT(ServerDbConnection, sql, "test")
        If dT.Rows.Count > 0 Then
                    For Each r As DataRow In dT.Rows
                        tIndex = Trim(r.Item("lb_index") & "")
                        tIndex2 = Trim(r.Item("lb_index2") & "")
                        sql = " UPDATE LPBASE "
                        sql = sql & " SET lb_info = '" & Trim(r.Item("lb_info") & "") & "' "
                        sql = sql & " WHERE lb_index = '" & tIndex & "' "
                        sql = sql & " AND lb_index2 = '" & tIndex2 & "' "
                        My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                    Next

                    ' Pads one-character lb_index2 values with a leading zero, so '5' becomes
                    ' '05'. It has to run before the updates below and before Table_Create's
                    ' checks, because they match two-digit codes such as '08' and '05'. The table
                    ' is named with the fixed schema cs2002, the same name Read_Setup assigns.
                    sql = " UPDATE cs2002.lpbase SET lb_index2 = concat('0', lb_index2) "
                    sql = sql & "WHERE LENGTH(lb_index2) = 1 "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    ' Renames every C rule except 09 with MMSE labels; the next statement then
                    ' renames C/08 again, so these two must stay in this order.
                    sql = " UPDATE LPBASE SET lb_myung = 'MMSE점수와 인지기능 불일치' "
                    sql = sql & " ,lb_col1 = 'MMSE점수' "
                    sql = sql & " ,lb_col2 = '단기기억력' "
                    sql = sql & " ,lb_col3 = '인식기술' "
                    sql = sql & " ,lb_col4 = '이해시키는 능력' "
                    sql = sql & " WHERE lb_index = 'C' "
                    sql = sql & " AND lb_index2 <> '09' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE SET lb_myung = 'MMSE점수와 불일치1' "
                    sql = sql & " ,lb_col1 = 'MMSE점수' "
                    sql = sql & " ,lb_col2 = '방광훈련' "
                    sql = sql & " WHERE lb_index = 'C' "
                    sql = sql & " AND lb_index2 = '08' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    ' Rule C/01 flags ll_c6_a = 1 with ll_c6_b1 at 25 or below and ll_c1 under 1;
                    ' for example c6_b1 = 20 and c1 = 0 matches, while c1 = 1 does not.
                    sql = " UPDATE LPBASE SET lb_sql = 'll_c6_a=1 and ll_c6_b1<=25 and ll_c1<1' "
                    sql = sql & " WHERE lb_index = 'C' "
                    sql = sql & " AND lb_index2 = '01' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    ' These four statements set lb_visible to '1' for rules B/03, H/01, 4/01 and
                    ' 3/17; every other existing rule keeps the default '0' the ALTER just gave
                    ' it.
                    sql = " UPDATE LPBASE SET lb_visible = '1' "
                    sql = sql & " WHERE lb_index = 'B' "
                    sql = sql & " AND lb_index2 = '03' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE SET lb_visible = '1' "
                    sql = sql & " WHERE lb_index = 'H' "
                    sql = sql & " AND lb_index2 = '01' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE SET lb_visible = '1' "
                    sql = sql & " WHERE lb_index = '4' "
                    sql = sql & " AND lb_index2 = '01' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE SET lb_visible = '1' "
                    sql = sql & " WHERE lb_index = '3' "
                    sql = sql & " AND lb_index2 = '17' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE "
                    ' SQL's AND binds tighter than OR, so a row with ll_i1_a2 or ll_i1_b2 at 2 or
                    ' more matches on its own, while a row matching only through the a3, b3, a4 or
                    ' b4 items also needs ll_i5_a + ll_i5_b + ll_i5_d below 2; values 1, 1, 0 sum
                    ' to 2 and fail that part.
                    sql = sql & "SET lb_sql = '(ll_i1_a2>=2 or ll_i1_b2>=2) or ((ll_i1_a3>=1 or ll_i1_b3>=1) or (ll_i1_a4>=1 or ll_i1_b4>=1)) and (ll_i5_a + ll_i5_b + ll_i5_d< 2)'  "
                    sql = sql & " WHERE lb_index = '3' "
                    sql = sql & " AND lb_index2 = '16' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE "
                    ' Rule 4/15 needs both parts: ll_i1_a2 or ll_i1_b2 at 1 or more, and ll_i5_a +
                    ' ll_i5_b + ll_i5_d below 2, so values 1, 0, 0 pass and 1, 0, 1 do not.
                    sql = sql & "SET lb_sql = '(ll_i1_a2>=1 or ll_i1_b2>=1)  and (ll_i5_a + ll_i5_b + ll_i5_d< 2)'  "
                    sql = sql & " WHERE lb_index = '4' "
                    sql = sql & " AND lb_index2 = '15' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE "
                    ' Rule B/02 flags ll_b1 = 1 when ll_e1 is 0, or when ll_e2 is 0 together with
                    ' ll_e3_d, ll_e3_f and ll_e3_g all 0; a single nonzero e3 item among those
                    ' three clears the second case.
                    sql = sql & "SET lb_sql = 'll_b1=1 and (ll_e1=0 or (ll_e2=0 and (ll_e3_d=0 and ll_e3_f=0 and ll_e3_g=0)))'  "
                    sql = sql & " WHERE lb_index = 'B' "
                    sql = sql & " AND lb_index2 = '02' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE "
                    ' Rule C/09 flags a nonzero ll_c5_n together with any of ll_d1 to ll_d10 above
                    ' 3, so one item at 4 is enough.
                    sql = sql & "SET lb_sql = 'll_c5_n<>0 and (ll_d1>3 or ll_d2>3 or ll_d3>3 or ll_d4>3 or ll_d5>3 or ll_d6>3 or ll_d7>3 or ll_d8>3 or ll_d9>3 or ll_d10>3)'  "
                    sql = sql & " WHERE lb_index = 'C' "
                    sql = sql & " AND lb_index2 = '09' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE "
                    ' Rules 3/16 and 4/15 get the same label change: lb_col9 takes the dressing
                    ' label and lb_col10 is emptied.
                    sql = sql & "SET lb_col9 = '드레싱'  "
                    sql = sql & " ,lb_col10 = ''  "

                    sql = sql & " WHERE lb_index = '3' "
                    sql = sql & " AND lb_index2 = '16' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)


                    sql = " UPDATE LPBASE "
                    sql = sql & "SET lb_col9 = '드레싱'  "
                    sql = sql & " ,lb_col10 = ''  "
                    sql = sql & " WHERE lb_index = '4' "
                    sql = sql & " AND lb_index2 = '15' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    sql = " UPDATE LPBASE  SET lb_col4 = '규칙적도뇨'  "
                    sql = sql & " WHERE lb_index = 'E' "
                    sql = sql & " AND lb_index2 = '03' "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)

                    ' Adds rule 1/02 with a plain INSERT: the condition ll_i4_e = 1 with both
                    ' ll_i5_e and ll_i5_f at 0, six column labels and lb_visible '0'.
                    sql = " INSERT INTO cs2002.lpbase VALUES( '1', '02', '피부 기타 문제가 있으나 그에 따른 처치가 시행 되지 않은 환자', "
                    sql = sql & " 'll_i4_e=1 and (ll_i5_e=0 and ll_i5_f=0)', '', '', '2도이상의 화상', '개방성 피부병변', '수술창상', '발의 감염', '드레싱', '수술창상', "
                    sql = sql & " '', '', '', '', '', '', '', '', '', '0' ) "
                    My_EXECUTE(LocalDbConnection, sql, Setup.OcsDatabaseName)
                End If
                dT = Nothing

        ' Closes the server connection and drops the reference; ServerConnectMariaDB builds a new
        ' object the next time one is needed.
        ServerDbConnection.Close()
        ServerDbConnection = Nothing
    End Sub

    ''' <summary>
    ''' Creates the statistics table keyed by chart, admit date, start date and writing date, with a
    ''' second index on chart, admit date, start date and ls_jumin. Most flag columns are single
    ''' characters defaulting to empty text. The Aria engine clause is added only when OCSdbType is
    ''' "1", otherwise the server default engine applies; errors are shown and swallowed.
    ''' </summary>
    Private Sub LpiStatsCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""
        sql = " CREATE TABLE " & Tbl & " ( "
        sql = sql & " ls_chart VARCHAR(8) NOT NULL, "
        sql = sql & " ls_ibymd VARCHAR(8) NOT NULL, "
        sql = sql & " ls_symd VARCHAR(8) NOT NULL, "

        sql = sql & " ls_wymd VARCHAR(8) NOT NULL, "
        sql = sql & " ls_yoyangkiho VARCHAR(8) NOT NULL, "
        sql = sql & " ls_suname VARCHAR(100) NOT NULL, "
        sql = sql & " ls_jumin VARCHAR(13) NOT NULL, "
        sql = sql & " ls_sex CHAR(1) DEFAULT '', "
        sql = sql & " ls_nai CHAR(3) DEFAULT '', "

        sql = sql & " ls_adl CHAR(2) DEFAULT 0, "

        sql = sql & " ls_choi_honsu CHAR(1) DEFAULT '', "
        sql = sql & " ls_choi_chulhul CHAR(1) DEFAULT '', "
        sql = sql & " ls_choi_jungsim CHAR(1) DEFAULT '', "
        sql = sql & " ls_choi_ingong CHAR(1) DEFAULT '', "
        sql = sql & " ls_choi_count CHAR(1) DEFAULT '', "

        sql = sql & " ls_go_mabi CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_sonsang CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_peon CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_pa CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_sin CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_hu CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_da CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_sa CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_2pi CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_3pi CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_bal CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_2hwa CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_tong CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_yong CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_hup CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_ki CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_dang CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_su CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_san CHAR(1) DEFAULT '', "
        sql = sql & " ls_go_choi CHAR(1) DEFAULT '', "

        sql = sql & " ls_jung_mabi CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_sonsang CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_peon CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_pa CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_sin CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_hu CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_2pi CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_3pi CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_bal CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_2hwa CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_dang CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_tong CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_jusa CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_nebul CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_susul CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_ru CHAR(1) DEFAULT '', "
        sql = sql & " ls_jung_bea CHAR(1) DEFAULT '', "

        sql = sql & " ls_mun CHAR(1) DEFAULT '', "
        sql = sql & " ls_inji CHAR(1) DEFAULT '', "
        sql = sql & " ls_kyung CHAR(1) DEFAULT '', "
        sql = sql & " ls_jeoha CHAR(1) DEFAULT '', "
        sql = sql & " ls_suag VARCHAR(8) DEFAULT '', "
        sql = sql & " PRIMARY KEY ( ls_chart, ls_ibymd, ls_symd, ls_wymd ),  "
        sql = sql & " INDEX lpistatsIndex ( ls_chart, ls_ibymd, ls_symd, ls_jumin )) "

        If Setup.OCSdbType = "1" Then
            sql = sql & " ENGINE=Aria TRANSACTIONAL=1 ROW_FORMAT=page "
        End If
        Try
            My_EXECUTE(LocalDbConnection, sql, DBNm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates LPILIST, whose ll_ columns mirror ListRecord's fields so ListRecordItemsSet can read
    ''' a row with the prefix "ll_". The key includes the writing date, so several rows can share a
    ''' chart, admit date and start date; DataCheck looks only at the first of them and DeleteList
    ''' removes them all.
    ''' </summary>
    Private Sub LpiListCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""
        sql = " CREATE TABLE " & Tbl & " ( "
        sql = sql & " ll_chart VARCHAR(8) NOT NULL, "
        sql = sql & " ll_ibymd VARCHAR(8) NOT NULL, "
        sql = sql & " ll_symd VARCHAR(8) NOT NULL, "
        sql = sql & " ll_wymd VARCHAR(8) NOT NULL, "
        sql = sql & " ll_yoyangkiho VARCHAR(8) NOT NULL, "
        sql = sql & " ll_suname VARCHAR(100) NOT NULL, "
        sql = sql & " ll_jumin TEXT NOT NULL, "
        sql = sql & " ll_sex CHAR(1) DEFAULT '', "
        sql = sql & " ll_nai CHAR(3) DEFAULT '', "
        sql = sql & " ll_gubun CHAR(1) DEFAULT '', "
        sql = sql & " ll_stay CHAR(1) DEFAULT '', "
        sql = sql & " ll_career CHAR(1) DEFAULT 0, "

        sql = sql & " ll_bphigh INTEGER DEFAULT 0, "
        sql = sql & " ll_bplow INTEGER DEFAULT 0, "
        sql = sql & " ll_b1 INTEGER DEFAULT 0, "

        sql = sql & " ll_b2 CHAR(1) DEFAULT '', "

        sql = sql & " ll_c1 CHAR(1) DEFAULT '', "
        sql = sql & " ll_c2 CHAR(1) DEFAULT '', "
        sql = sql & " ll_c3 CHAR(1) DEFAULT '', "
        sql = sql & " ll_c4 CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_a CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_b CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_c CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_d CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_e CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_f CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_g CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_h CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_i CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_j CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_k CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_l CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_m CHAR(1) DEFAULT '', "
        sql = sql & " ll_c5_n CHAR(1) DEFAULT '', "

        sql = sql & " ll_c6_a CHAR(1) DEFAULT '', "
        sql = sql & " ll_c6_b1 INTEGER DEFAULT 0,  "
        sql = sql & " ll_c6_b2 VARCHAR(8) DEFAULT '', "

        sql = sql & " ll_d1 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d2 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d3 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d4 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d5 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d6 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d7 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d8 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d9 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d10 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d11 INTEGER DEFAULT 0,  "
        sql = sql & " ll_d12_a INTEGER DEFAULT 0, "
        sql = sql & " ll_d12_b INTEGER DEFAULT 0, "
        sql = sql & " ll_d12_c INTEGER DEFAULT 0,  "

        sql = sql & " ll_e1 INTEGER DEFAULT 0,  "
        sql = sql & " ll_e2 INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_a INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_b INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_c INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_d INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_e INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_f INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_g INTEGER DEFAULT 0,  "
        sql = sql & " ll_e3_h INTEGER DEFAULT 0,  "

        sql = sql & " ll_f1_a INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_a1_a CHAR(1) DEFAULT '', "
        sql = sql & " ll_f1_a1_b1 INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_a1_b2 INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_a2_a CHAR(1) DEFAULT '', "
        sql = sql & " ll_f1_a2_b1 FLOAT DEFAULT 0, "
        sql = sql & " ll_f1_a2_b2 VARCHAR(8) DEFAULT '', "
        sql = sql & " ll_f1_b INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_c INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_d INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_e INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_f INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_g INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_h INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_i INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_j INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_k INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_l INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_m INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_n INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_o INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_p INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_q INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_r INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_s INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_t INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_u INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_v INTEGER DEFAULT 0,  "
        sql = sql & " ll_f1_w INTEGER DEFAULT 0,  "

        sql = sql & " ll_f2_a INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_b INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_c INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_d INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_e INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_f INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_g INTEGER DEFAULT 0,  "
        sql = sql & " ll_f2_h INTEGER DEFAULT 0,  "

        sql = sql & " ll_g1_a INTEGER DEFAULT 0,  "
        sql = sql & " ll_g1_b INTEGER DEFAULT 0,  "
        sql = sql & " ll_g1_c INTEGER DEFAULT 0,  "
        sql = sql & " ll_g1_d INTEGER DEFAULT 0,  "
        sql = sql & " ll_g1_e INTEGER DEFAULT 0,  "
        sql = sql & " ll_g2_a INTEGER DEFAULT 0,  "
        sql = sql & " ll_g2_b INTEGER DEFAULT 0,  "
        sql = sql & " ll_g2_c INTEGER DEFAULT 0,  "
        sql = sql & " ll_g3_a INTEGER DEFAULT 0,  "
        sql = sql & " ll_g3_b INTEGER DEFAULT 0,  "
        sql = sql & " ll_g4 INTEGER DEFAULT 0,  "

        sql = sql & " ll_h1 INTEGER DEFAULT 0, "
        sql = sql & " ll_h21_a INTEGER DEFAULT 0, "
        sql = sql & " ll_h21_b1 FLOAT DEFAULT 0, "
        sql = sql & " ll_h21_b2 VARCHAR(8) DEFAULT '', "
        sql = sql & " ll_h22 INTEGER DEFAULT 0, "
        sql = sql & " ll_h3_a INTEGER DEFAULT 0, "
        sql = sql & " ll_h3_b INTEGER DEFAULT 0, "
        sql = sql & " ll_h4_a INTEGER DEFAULT 0, "
        sql = sql & " ll_h4_b INTEGER DEFAULT 0, "

        sql = sql & " ll_i1_a1 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_a2 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_a3 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_a4 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_b1 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_b2 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_b3 CHAR(2) DEFAULT '', "
        sql = sql & " ll_i1_b4 CHAR(2) DEFAULT '', "

        sql = sql & " ll_i2_a INTEGER DEFAULT 0, "
        sql = sql & " ll_i2_b VARCHAR(8) DEFAULT '', "
        sql = sql & " ll_i3 INTEGER DEFAULT 0, "

        sql = sql & " ll_i4_a INTEGER DEFAULT 0, "
        sql = sql & " ll_i4_b INTEGER DEFAULT 0, "
        sql = sql & " ll_i4_b1 INTEGER DEFAULT 0, "
        sql = sql & " ll_i4_b2 INTEGER DEFAULT 0, "
        sql = sql & " ll_i4_c INTEGER DEFAULT 0, "
        sql = sql & " ll_i4_d INTEGER DEFAULT 0, "
        sql = sql & " ll_i4_e INTEGER DEFAULT 0, "

        sql = sql & " ll_i5_a INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_b INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_c INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_d INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_d1 INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_d2 INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_e INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_e1 INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_e2 INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_f INTEGER DEFAULT 0, "
        sql = sql & " ll_i5_g INTEGER DEFAULT 0, "

        sql = sql & " ll_j1 INTEGER DEFAULT 0, "

        sql = sql & " ll_k1_a INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_b INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_c INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_d INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_e INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_f INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_g INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_h INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_i INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_j INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_k INTEGER DEFAULT 0, "
        sql = sql & " ll_k1_l INTEGER DEFAULT 0, "
        sql = sql & " ll_k2 INTEGER DEFAULT 0, "

        sql = sql & " ll_sucode VARCHAR(20) DEFAULT '', "

        sql = sql & " ll_adl  INTEGER DEFAULT 0, "
        ' Status codes read by DataCheck and written by DeleteList; two characters fit "OK".
        sql = sql & " ll_status1 CHAR(2) DEFAULT '', "
        sql = sql & " ll_status2 CHAR(2) DEFAULT '', "

        sql = sql & " PRIMARY KEY ( ll_chart, ll_ibymd, ll_symd, ll_wymd ),  "
        ' Secondary index leading with chart and name; it reuses the name lpistatsIndex, which
        ' MySQL allows because index names only have to be unique within one table.
        sql = sql & " INDEX lpistatsIndex ( ll_chart, ll_suname, ll_ibymd, ll_symd )) "

        If Setup.OCSdbType = "1" Then
            sql = sql & " ENGINE=Aria TRANSACTIONAL=1 ROW_FORMAT=page "
        End If
        Try
            My_EXECUTE(LocalDbConnection, sql, DBNm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds or extends lpigood2. The branches read FieldExist's result the same way as
    ''' LpBaseCreate: 1 returns at once, 2 adds the eleven newer columns in one ALTER statement, and
    ''' anything else creates the full 49-column table, with the Aria clause only when OCSdbType is
    ''' "1".
    ''' </summary>
    Private Sub LpiGoodCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""

        Select Case FieldExist(LocalDbConnection, DBNm, Tbl, "lg_down5_n")
            Case 1
                ' 이미 field 생성
                Exit Sub

            Case 2
                sql = " ALTER TABLE " & DBNm & "." & Tbl & " "
                sql = sql & " ADD lg_down5_num INTEGER DEFAULT 0,  "
                sql = sql & " ADD lg_down5_den INTEGER DEFAULT 0,  "

                sql = sql & " ADD lg_pain_num INTEGER DEFAULT 0,  "
                sql = sql & " ADD lg_pain_den INTEGER DEFAULT 0,  "

                sql = sql & " ADD lg_adl2019_Geaseon_num INTEGER DEFAULT 0,  "
                sql = sql & " ADD lg_adl2019_Geaseon_den INTEGER DEFAULT 0,  "

                sql = sql & " ADD lg_adl2019_ug_num INTEGER DEFAULT 0,  "
                sql = sql & " ADD lg_adl2019_ug_den INTEGER DEFAULT 0,  "

                sql = sql & " ADD lg_Ibilsu VARCHAR(20) DEFAULT '',  "
                sql = sql & " ADD lg_Ibilsu_num INTEGER DEFAULT 0,  "
                sql = sql & " ADD lg_Ibilsu_den INTEGER DEFAULT 0 "
                My_EXECUTE(LocalDbConnection, sql, DBNm)

            Case Else
                sql = " CREATE TABLE " & Tbl & " ( "
                sql = sql & " lg_chart VARCHAR(8) NOT NULL, "
                sql = sql & " lg_ibymd VARCHAR(8) NOT NULL,"
                sql = sql & " lg_symd VARCHAR(8) NOT NULL, "
                sql = sql & " lg_wymd VARCHAR(8) NOT NULL, "
                sql = sql & " lg_suname  VARCHAR(50) DEFAULT '', "
                sql = sql & " lg_adl  VARCHAR(8) DEFAULT '', "
                sql = sql & " lg_adldw_num INTEGER DEFAULT 0, "
                sql = sql & " lg_adldw_den INTEGER DEFAULT 0, "
                sql = sql & " lg_adldw_ext_num INTEGER DEFAULT 0, "
                sql = sql & " lg_adldw_ext_den INTEGER DEFAULT 0, "
                sql = sql & " lg_adlup_num INTEGER DEFAULT 0, "
                sql = sql & " lg_adlup_den INTEGER DEFAULT 0, "
                sql = sql & " lg_mmse VARCHAR(8) DEFAULT '', "
                sql = sql & " lg_mmse_num INTEGER DEFAULT 0, "
                sql = sql & " lg_mmse_den INTEGER DEFAULT 0, "
                sql = sql & " lg_yosil_num INTEGER DEFAULT 0, "
                sql = sql & " lg_yosil_den INTEGER DEFAULT 0, "
                sql = sql & " lg_dnHi_num INTEGER DEFAULT 0, "
                sql = sql & " lg_dnHi_den INTEGER DEFAULT 0, "
                sql = sql & " lg_dnlow_num INTEGER DEFAULT 0, "
                sql = sql & " lg_dnlow_den INTEGER DEFAULT 0, "
                sql = sql & " lg_ycHi_num INTEGER DEFAULT 0, "
                sql = sql & " lg_ycHi_den INTEGER DEFAULT 0, "
                sql = sql & " lg_nycHi_num INTEGER DEFAULT 0, "
                sql = sql & " lg_nycHi_den INTEGER DEFAULT 0, "
                sql = sql & " lg_nyclow_num INTEGER DEFAULT 0, "
                sql = sql & " lg_nyclow_den INTEGER DEFAULT 0, "
                sql = sql & " lg_okyc_num INTEGER DEFAULT 0, "
                sql = sql & " lg_okyc_den INTEGER DEFAULT 0, "
                sql = sql & " lg_hba1c VARCHAR(8) DEFAULT '', "
                sql = sql & " lg_hba1c_num INTEGER DEFAULT 0, "
                sql = sql & " lg_hba1c_den INTEGER DEFAULT 0, "
                sql = sql & " lg_bw_num INTEGER DEFAULT 0, "
                sql = sql & " lg_bw_den INTEGER DEFAULT 0, "

                sql = sql & " lg_outdw_num INTEGER DEFAULT 0, "
                sql = sql & " lg_outdw_den INTEGER DEFAULT 0, "
                sql = sql & " lg_outdw_ext_num INTEGER DEFAULT 0, "
                sql = sql & " lg_outdw_ext_den INTEGER DEFAULT 0, "

                sql = sql & " lg_down5_num INTEGER DEFAULT 0,  "
                sql = sql & " lg_down5_den INTEGER DEFAULT 0,  "

                sql = sql & " lg_pain_num INTEGER DEFAULT 0,  "
                sql = sql & " lg_pain_den INTEGER DEFAULT 0,  "

                sql = sql & " lg_adl2019_Geaseon_num INTEGER DEFAULT 0,  "
                sql = sql & " lg_adl2019_Geaseon_den INTEGER DEFAULT 0,  "

                sql = sql & " lg_adl2019_ug_num INTEGER DEFAULT 0,  "
                sql = sql & " lg_adl2019_ug_den INTEGER DEFAULT 0,  "

                sql = sql & " lg_Ibilsu VARCHAR(20) DEFAULT '',  "
                sql = sql & " lg_Ibilsu_num INTEGER DEFAULT 0,  "
                sql = sql & " lg_Ibilsu_den INTEGER DEFAULT 0, "

                ' Same key as LPILIST; DeleteList removes rows by its first three parts, so all
                ' writing dates for one chart, admit date and start date go together.
                sql = sql & " PRIMARY KEY ( lg_chart, lg_ibymd, lg_symd, lg_wymd )) "

                If Setup.OCSdbType = "1" Then
                    sql = sql & " ENGINE=Aria TRANSACTIONAL=1 ROW_FORMAT=page "
                End If
                Try
                    My_EXECUTE(LocalDbConnection, sql, DBNm)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

        End Select

    End Sub

    ''' <summary>
    ''' Builds or extends lpisk2 in the same three-way pattern, with lk_specialcode as the column
    ''' whose presence marks an up-to-date table.
    ''' </summary>
    Private Sub LpiSkCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""

        Select Case FieldExist(LocalDbConnection, DBNm, Tbl, "lk_specialcode")
            Case 1
                ' 이미 field 생성
                Exit Sub

            Case 2
                Try
                    sql = " ALTER TABLE " & DBNm & "." & Tbl & " "
                    sql = sql & " ADD  lk_specialcode VARCHAR(4) DEFAULT ''"
                    My_EXECUTE(LocalDbConnection, sql, DBNm)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Case Else

                sql = " CREATE TABLE " & Tbl & " ( "
                sql = sql & " lk_chart VARCHAR(8) NOT NULL, "
                sql = sql & " lk_symd VARCHAR(8) NOT NULL, "
                sql = sql & " lk_dup INT NOT NULL, "
                sql = sql & " lk_skymd VARCHAR(8) NOT NULL,  "
                sql = sql & " lk_skcode  VARCHAR(6) NOT NULL DEFAULT '', "
                sql = sql & " lk_specialcode  VARCHAR(4) DEFAULT '', "
                ' lk_dup is part of the key, so the same code on the same date can be stored more
                ' than once under different lk_dup values. There is no admit-date column, and
                ' DeleteList matches lk_symd against only the first six characters of a start
                ' date.
                sql = sql & " PRIMARY KEY ( lk_chart,  lk_symd, lk_dup, lk_skymd, lk_skcode )) "

                If Setup.OCSdbType = "1" Then
                    sql = sql & " ENGINE=Aria TRANSACTIONAL=1 ROW_FORMAT=page "
                End If

                Try
                    My_EXECUTE(LocalDbConnection, sql, DBNm)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' Creates the result table: one row per patient, start date and rule (lr_index, lr_index2),
    ''' with fifteen text columns matching the rule's labels. lr_index22 must be filled but is not
    ''' part of the key, so two results differing only there share a key. No engine clause is added
    ''' here.
    ''' </summary>
    Private Sub LpiResultCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""
        sql = " CREATE TABLE " & Tbl & " ("
        sql = sql & " lr_chart VARCHAR(8) NOT NULL, "
        sql = sql & " lr_ibymd VARCHAR(8) NOT NULL,"
        sql = sql & " lr_symd VARCHAR(8) NOT NULL,"
        sql = sql & " lr_index CHAR(2) NOT NULL, "
        sql = sql & " lr_index2 CHAR(2) NOT NULL, "
        sql = sql & " lr_index22 CHAR(2) NOT NULL, "
        sql = sql & " lr_suname VARCHAR(50) NOT NULL, "

        sql = sql & " lr_col1 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col2 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col3 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col4 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col5 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col6 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col7 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col8 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col9 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col10 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col11 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col12 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col13 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col14 VARCHAR(255) DEFAULT '', "
        sql = sql & " lr_col15 VARCHAR(255) DEFAULT '', "

        sql = sql & " PRIMARY KEY ( lr_chart, lr_ibymd, lr_symd, lr_index, lr_index2 )) "

        Try
            My_EXECUTE(LocalDbConnection, sql, DBNm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same result layout in the three-way pattern, keyed on lr_index22; its ALTER names lpiresult
    ''' directly rather than Tbl, and errors from its CREATE are ignored.
    ''' </summary>
    Private Sub testCreate(ByVal Tbl As String, ByVal DBNm As String)
        Dim sql As String = ""
        Select Case FieldExist(LocalDbConnection, DBNm, Tbl, "lr_index22")
            Case 1
                ' 이미 field 생성
                Exit Sub
            Case 2
                Try
                    sql = " ALTER TABLE lpiresult "
                    sql = sql & " ADD lr_index22 CHAR(2) AFTER lr_index2"
                    My_EXECUTE(LocalDbConnection, sql, DBNm)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Case Else
                sql = " CREATE TABLE " & Tbl & " ("
                sql = sql & " lr_chart VARCHAR(8) NOT NULL, "
                sql = sql & " lr_ibymd VARCHAR(8) NOT NULL,"
                sql = sql & " lr_symd VARCHAR(8) NOT NULL,"
                sql = sql & " lr_index CHAR(2) NOT NULL, "
                sql = sql & " lr_index2 CHAR(2) NOT NULL, "
                sql = sql & " lr_index22 CHAR(2) NOT NULL, "
                sql = sql & " lr_suname VARCHAR(50) NOT NULL, "

                sql = sql & " lr_col1 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col2 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col3 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col4 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col5 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col6 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col7 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col8 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col9 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col10 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col11 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col12 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col13 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col14 VARCHAR(255) DEFAULT '', "
                sql = sql & " lr_col15 VARCHAR(255) DEFAULT '', "

                sql = sql & " PRIMARY KEY ( lr_chart, lr_ibymd, lr_symd, lr_index, lr_index2 )) "

                Try
                    My_EXECUTE(LocalDbConnection, sql, DBNm)
                Catch ex As Exception

                End Try

        End Select


    End Sub

    Public Sub Excute_DB(ByVal sQuery As String)
    End Sub

    ''' <summary>
    ''' Resolves a computer name through the late-bound COM class prjCommon.clsCommon and its
    ''' GetHostAddress method. Line breaks are removed from the answer, and anything that is not all
    ''' digits once dots are dropped comes back empty, which tells OPEN_Maria_DB to keep the name.
    ''' CreateObject throws when the class is not registered, and OPEN_Maria_DB calls this outside
    ''' its Try, so that exception reaches Main.
    ''' </summary>
    Public Function ComputerIPSeek(ByRef eComputer As String) As String
        Dim pObj As Object = CreateObject("prjCommon.clsCommon")
        ComputerIPSeek = pObj.GetHostAddress(eComputer)
        pObj = Nothing
        ComputerIPSeek = Replace(ComputerIPSeek, vbCrLf, "")
        If IsNumeric(Replace(ComputerIPSeek, ".", "")) = False Then
            ComputerIPSeek = ""
        End If
    End Function

    ''' <summary>
    ''' Stores the local machine name in COMNAME.
    ''' </summary>
    Public Sub ComNameSearch()
        COMNAME = Environment.MachineName
    End Sub

    ''' <summary>
    ''' Resets the shared ConvR so it can be filled again: the chart, start date, name and all
    ''' fifteen columns become empty, and InsOk is set back to True.
    ''' </summary>
    Public Sub ConvRecodeClear()
        With ConvR
            .Chart = ""
            .Symd = ""
            .Suname = ""
            .InsOk = True
            .Col1 = ""
            .Col2 = ""
            .Col3 = ""
            .Col4 = ""
            .Col5 = ""
            .Col6 = ""
            .Col7 = ""
            .Col8 = ""
            .Col9 = ""
            .Col10 = ""
            .Col11 = ""
            .Col12 = ""
            .Col13 = ""
            .Col14 = ""
            .Col15 = ""
        End With
    End Sub

    ''' <summary>
    ''' Removes everything stored for one chart, admit date and start date. The LPILIST rows are
    ''' first marked status2 'R', so DataCheck refuses the patient while the dependent rows in
    ''' LPIGOOD2, LPISTATS, LPISK2 and LPIRESULT are deleted; only then are the marked list rows
    ''' themselves deleted. If a step fails midway, the 'R' rows stay behind and keep DataCheck
    ''' refusing the patient.
    ''' </summary>
    Public Sub DeleteList(ByVal Chart As String, ByVal ibYmd As String, ByVal Symd As String)
        Dim SqlStr As String
        ' All three values are escaped once here and reused in every statement below.
        Dim chartValue As String = MySqlHelper.EscapeString(Chart & "")
        Dim admitValue As String = MySqlHelper.EscapeString(ibYmd & "")
        Dim symdValue As String = MySqlHelper.EscapeString(Symd & "")

        SqlStr = " UPDATE LPILIST SET ll_status2 = 'R' "
        SqlStr = SqlStr & " WHERE ll_chart = '" & chartValue & "' "
        SqlStr = SqlStr & " AND ll_ibymd = '" & admitValue & "' "
        SqlStr = SqlStr & " AND ll_symd = '" & symdValue & "' "

        My_EXECUTE(LocalDbConnection, SqlStr, Setup.OcsDatabaseName)

        SqlStr = " DELETE FROM LPIGOOD2 "
        SqlStr = SqlStr & " WHERE lg_chart = '" & chartValue & "' "
        SqlStr = SqlStr & " AND lg_ibymd = '" & admitValue & "' "
        SqlStr = SqlStr & " AND lg_symd = '" & symdValue & "' "

        My_EXECUTE(LocalDbConnection, SqlStr, Setup.OcsDatabaseName)

        SqlStr = " DELETE FROM LPISTATS "
        SqlStr = SqlStr & " WHERE ls_chart = '" & chartValue & "' "
        SqlStr = SqlStr & " AND ls_ibymd = '" & admitValue & "' "
        SqlStr = SqlStr & " AND ls_symd = '" & symdValue & "' "

        My_EXECUTE(LocalDbConnection, SqlStr, Setup.OcsDatabaseName)

        SqlStr = " DELETE FROM LPISK2 "
        SqlStr = SqlStr & " WHERE lk_chart = '" & chartValue & "' "
        ' lpisk2 has no admit-date column, so this removes every row for the chart whose lk_symd
        ' equals the first six characters of the start date, whatever the admit date.
        SqlStr = SqlStr & " AND lk_symd = '" & Microsoft.VisualBasic.Left(symdValue, 6) & "' "

        My_EXECUTE(LocalDbConnection, SqlStr, Setup.OcsDatabaseName)

        SqlStr = " DELETE FROM LPIRESULT "
        SqlStr = SqlStr & " WHERE lr_chart = '" & chartValue & "' "
        SqlStr = SqlStr & " AND lr_ibymd = '" & admitValue & "' "
        SqlStr = SqlStr & " AND lr_symd = '" & symdValue & "' "

        My_EXECUTE(LocalDbConnection, SqlStr, Setup.OcsDatabaseName)

        SqlStr = " DELETE FROM LPILIST  "
        SqlStr = SqlStr & " WHERE ll_chart = '" & chartValue & "' "
        SqlStr = SqlStr & " AND ll_ibymd = '" & admitValue & "' "
        SqlStr = SqlStr & " AND ll_symd = '" & symdValue & "' "
        ' Limiting the delete to status2 'R' removes only the rows the first statement marked.
        SqlStr = SqlStr & " AND ll_status2 = 'R' "

        My_EXECUTE(LocalDbConnection, SqlStr, Setup.OcsDatabaseName)
    End Sub
    ''' <summary>
    ''' Fills the answer items and Sucode of an assessment record from a row whose columns are named
    ''' prefix + the item: "ldl_" in the OCS table ltcdrglist, "ll_" in LPILIST. A null column leaves the
    ''' item as it was.
    ''' </summary>
    Public Sub ListRecordItemsSet(ByRef r As ListRecord, ByVal dr As DataRow, ByVal prefix As String)
        ' Each column name is built from the prefix, so every listed column must exist in the
        ' row's table; a missing one makes the DataRow indexer throw, leaving earlier items set
        ' and later ones untouched.
        With r
            ' Integer items take the value through VB's implicit conversion, so numeric columns
            ' and numeric text both work, but non-numeric text throws InvalidCastException; text
            ' items are trimmed after appending an empty string.
            If Not IsDBNull(dr(prefix & "b1")) Then .ItemB1 = dr(prefix & "b1")
            If Not IsDBNull(dr(prefix & "b2")) Then .ItemB2 = Trim(dr(prefix & "b2") & "")
            If Not IsDBNull(dr(prefix & "c1")) Then .ItemC1 = Trim(dr(prefix & "c1") & "")
            If Not IsDBNull(dr(prefix & "c2")) Then .ItemC2 = Trim(dr(prefix & "c2") & "")
            If Not IsDBNull(dr(prefix & "c3")) Then .ItemC3 = Trim(dr(prefix & "c3") & "")
            If Not IsDBNull(dr(prefix & "c4")) Then .ItemC4 = Trim(dr(prefix & "c4") & "")
            If Not IsDBNull(dr(prefix & "c5_a")) Then .ItemC5A = Trim(dr(prefix & "c5_a") & "")
            If Not IsDBNull(dr(prefix & "c5_b")) Then .ItemC5B = Trim(dr(prefix & "c5_b") & "")
            If Not IsDBNull(dr(prefix & "c5_c")) Then .ItemC5C = Trim(dr(prefix & "c5_c") & "")
            If Not IsDBNull(dr(prefix & "c5_d")) Then .ItemC5D = Trim(dr(prefix & "c5_d") & "")
            If Not IsDBNull(dr(prefix & "c5_e")) Then .ItemC5E = Trim(dr(prefix & "c5_e") & "")
            If Not IsDBNull(dr(prefix & "c5_f")) Then .ItemC5F = Trim(dr(prefix & "c5_f") & "")
            If Not IsDBNull(dr(prefix & "c5_g")) Then .ItemC5G = Trim(dr(prefix & "c5_g") & "")
            If Not IsDBNull(dr(prefix & "c5_h")) Then .ItemC5H = Trim(dr(prefix & "c5_h") & "")
            If Not IsDBNull(dr(prefix & "c5_i")) Then .ItemC5I = Trim(dr(prefix & "c5_i") & "")
            If Not IsDBNull(dr(prefix & "c5_j")) Then .ItemC5J = Trim(dr(prefix & "c5_j") & "")
            If Not IsDBNull(dr(prefix & "c5_k")) Then .ItemC5K = Trim(dr(prefix & "c5_k") & "")
            If Not IsDBNull(dr(prefix & "c5_l")) Then .ItemC5L = Trim(dr(prefix & "c5_l") & "")
            If Not IsDBNull(dr(prefix & "c5_m")) Then .ItemC5M = Trim(dr(prefix & "c5_m") & "")
            If Not IsDBNull(dr(prefix & "c5_n")) Then .ItemC5N = Trim(dr(prefix & "c5_n") & "")
            If Not IsDBNull(dr(prefix & "c6_a")) Then .ItemC6A = Trim(dr(prefix & "c6_a") & "")
            If Not IsDBNull(dr(prefix & "c6_b1")) Then .ItemC6B1 = dr(prefix & "c6_b1")
            If Not IsDBNull(dr(prefix & "c6_b2")) Then .ItemC6B2 = Trim(dr(prefix & "c6_b2") & "")
            If Not IsDBNull(dr(prefix & "d1")) Then .ItemD1 = dr(prefix & "d1")
            If Not IsDBNull(dr(prefix & "d2")) Then .ItemD2 = dr(prefix & "d2")
            If Not IsDBNull(dr(prefix & "d3")) Then .ItemD3 = dr(prefix & "d3")
            If Not IsDBNull(dr(prefix & "d4")) Then .ItemD4 = dr(prefix & "d4")
            If Not IsDBNull(dr(prefix & "d5")) Then .ItemD5 = dr(prefix & "d5")
            If Not IsDBNull(dr(prefix & "d6")) Then .ItemD6 = dr(prefix & "d6")
            If Not IsDBNull(dr(prefix & "d7")) Then .ItemD7 = dr(prefix & "d7")
            If Not IsDBNull(dr(prefix & "d8")) Then .ItemD8 = dr(prefix & "d8")
            If Not IsDBNull(dr(prefix & "d9")) Then .ItemD9 = dr(prefix & "d9")
            If Not IsDBNull(dr(prefix & "d10")) Then .ItemD10 = dr(prefix & "d10")
            If Not IsDBNull(dr(prefix & "d11")) Then .ItemD11 = dr(prefix & "d11")
            If Not IsDBNull(dr(prefix & "d12_a")) Then .ItemD12A = dr(prefix & "d12_a")
            If Not IsDBNull(dr(prefix & "d12_b")) Then .ItemD12B = dr(prefix & "d12_b")
            If Not IsDBNull(dr(prefix & "d12_c")) Then .ItemD12C = dr(prefix & "d12_c")
            If Not IsDBNull(dr(prefix & "e1")) Then .ItemE1 = dr(prefix & "e1")
            If Not IsDBNull(dr(prefix & "e2")) Then .ItemE2 = dr(prefix & "e2")
            If Not IsDBNull(dr(prefix & "e3_a")) Then .ItemE3A = dr(prefix & "e3_a")
            If Not IsDBNull(dr(prefix & "e3_b")) Then .ItemE3B = dr(prefix & "e3_b")
            If Not IsDBNull(dr(prefix & "e3_c")) Then .ItemE3C = dr(prefix & "e3_c")
            If Not IsDBNull(dr(prefix & "e3_d")) Then .ItemE3D = dr(prefix & "e3_d")
            If Not IsDBNull(dr(prefix & "e3_e")) Then .ItemE3E = dr(prefix & "e3_e")
            If Not IsDBNull(dr(prefix & "e3_f")) Then .ItemE3F = dr(prefix & "e3_f")
            If Not IsDBNull(dr(prefix & "e3_g")) Then .ItemE3G = dr(prefix & "e3_g")
            If Not IsDBNull(dr(prefix & "e3_h")) Then .ItemE3H = dr(prefix & "e3_h")
            If Not IsDBNull(dr(prefix & "f1_a")) Then .ItemF1A = dr(prefix & "f1_a")
            If Not IsDBNull(dr(prefix & "f1_a1_a")) Then .ItemF1A1A = Trim(dr(prefix & "f1_a1_a") & "")
            If Not IsDBNull(dr(prefix & "f1_a1_b1")) Then .ItemF1A1B1 = dr(prefix & "f1_a1_b1")
            If Not IsDBNull(dr(prefix & "f1_a1_b2")) Then .ItemF1A1B2 = dr(prefix & "f1_a1_b2")
            If Not IsDBNull(dr(prefix & "f1_a2_a")) Then .ItemF1A2A = Trim(dr(prefix & "f1_a2_a") & "")
            ' ItemF1A2B1 and, further down, ItemH21B1 are Single, matching the FLOAT columns
            ' ll_f1_a2_b1 and ll_h21_b1.
            If Not IsDBNull(dr(prefix & "f1_a2_b1")) Then .ItemF1A2B1 = dr(prefix & "f1_a2_b1")
            If Not IsDBNull(dr(prefix & "f1_a2_b2")) Then .ItemF1A2B2 = Trim(dr(prefix & "f1_a2_b2") & "")
            If Not IsDBNull(dr(prefix & "f1_b")) Then .ItemF1B = dr(prefix & "f1_b")
            If Not IsDBNull(dr(prefix & "f1_c")) Then .ItemF1C = dr(prefix & "f1_c")
            If Not IsDBNull(dr(prefix & "f1_d")) Then .ItemF1D = dr(prefix & "f1_d")
            If Not IsDBNull(dr(prefix & "f1_e")) Then .ItemF1E = dr(prefix & "f1_e")
            If Not IsDBNull(dr(prefix & "f1_f")) Then .ItemF1F = dr(prefix & "f1_f")
            If Not IsDBNull(dr(prefix & "f1_g")) Then .ItemF1G = dr(prefix & "f1_g")
            If Not IsDBNull(dr(prefix & "f1_h")) Then .ItemF1H = dr(prefix & "f1_h")
            If Not IsDBNull(dr(prefix & "f1_i")) Then .ItemF1I = dr(prefix & "f1_i")
            If Not IsDBNull(dr(prefix & "f1_j")) Then .ItemF1J = dr(prefix & "f1_j")
            If Not IsDBNull(dr(prefix & "f1_k")) Then .ItemF1K = dr(prefix & "f1_k")
            If Not IsDBNull(dr(prefix & "f1_l")) Then .ItemF1L = dr(prefix & "f1_l")
            If Not IsDBNull(dr(prefix & "f1_m")) Then .ItemF1M = dr(prefix & "f1_m")
            If Not IsDBNull(dr(prefix & "f1_n")) Then .ItemF1N = dr(prefix & "f1_n")
            If Not IsDBNull(dr(prefix & "f1_o")) Then .ItemF1O = dr(prefix & "f1_o")
            If Not IsDBNull(dr(prefix & "f1_p")) Then .ItemF1P = dr(prefix & "f1_p")
            If Not IsDBNull(dr(prefix & "f1_q")) Then .ItemF1Q = dr(prefix & "f1_q")
            If Not IsDBNull(dr(prefix & "f1_r")) Then .ItemF1R = dr(prefix & "f1_r")
            If Not IsDBNull(dr(prefix & "f1_s")) Then .ItemF1S = dr(prefix & "f1_s")
            If Not IsDBNull(dr(prefix & "f1_t")) Then .ItemF1T = dr(prefix & "f1_t")
            If Not IsDBNull(dr(prefix & "f1_u")) Then .ItemF1U = dr(prefix & "f1_u")
            If Not IsDBNull(dr(prefix & "f1_v")) Then .ItemF1V = dr(prefix & "f1_v")
            If Not IsDBNull(dr(prefix & "f1_w")) Then .ItemF1W = dr(prefix & "f1_w")
            If Not IsDBNull(dr(prefix & "f2_a")) Then .ItemF2A = dr(prefix & "f2_a")
            If Not IsDBNull(dr(prefix & "f2_b")) Then .ItemF2B = dr(prefix & "f2_b")
            If Not IsDBNull(dr(prefix & "f2_c")) Then .ItemF2C = dr(prefix & "f2_c")
            If Not IsDBNull(dr(prefix & "f2_d")) Then .ItemF2D = dr(prefix & "f2_d")
            If Not IsDBNull(dr(prefix & "f2_e")) Then .ItemF2E = dr(prefix & "f2_e")
            If Not IsDBNull(dr(prefix & "f2_f")) Then .ItemF2F = dr(prefix & "f2_f")
            If Not IsDBNull(dr(prefix & "f2_g")) Then .ItemF2G = dr(prefix & "f2_g")
            If Not IsDBNull(dr(prefix & "f2_h")) Then .ItemF2H = dr(prefix & "f2_h")
            If Not IsDBNull(dr(prefix & "g1_a")) Then .ItemG1A = dr(prefix & "g1_a")
            If Not IsDBNull(dr(prefix & "g1_b")) Then .ItemG1B = dr(prefix & "g1_b")
            If Not IsDBNull(dr(prefix & "g1_c")) Then .ItemG1C = dr(prefix & "g1_c")
            If Not IsDBNull(dr(prefix & "g1_d")) Then .ItemG1D = dr(prefix & "g1_d")
            If Not IsDBNull(dr(prefix & "g1_e")) Then .ItemG1E = dr(prefix & "g1_e")
            If Not IsDBNull(dr(prefix & "g2_a")) Then .ItemG2A = dr(prefix & "g2_a")
            If Not IsDBNull(dr(prefix & "g2_b")) Then .ItemG2B = dr(prefix & "g2_b")
            If Not IsDBNull(dr(prefix & "g2_c")) Then .ItemG2C = dr(prefix & "g2_c")
            If Not IsDBNull(dr(prefix & "g3_a")) Then .ItemG3A = dr(prefix & "g3_a")
            If Not IsDBNull(dr(prefix & "g3_b")) Then .ItemG3B = dr(prefix & "g3_b")
            If Not IsDBNull(dr(prefix & "g4")) Then .ItemG4 = dr(prefix & "g4")
            If Not IsDBNull(dr(prefix & "h1")) Then .ItemH1 = dr(prefix & "h1")
            If Not IsDBNull(dr(prefix & "h21_a")) Then .ItemH21A = dr(prefix & "h21_a")
            If Not IsDBNull(dr(prefix & "h21_b1")) Then .ItemH21B1 = dr(prefix & "h21_b1")
            If Not IsDBNull(dr(prefix & "h21_b2")) Then .ItemH21B2 = Trim(dr(prefix & "h21_b2") & "")
            If Not IsDBNull(dr(prefix & "h22")) Then .ItemH22 = dr(prefix & "h22")
            If Not IsDBNull(dr(prefix & "h3_a")) Then .ItemH3A = dr(prefix & "h3_a")
            If Not IsDBNull(dr(prefix & "h3_b")) Then .ItemH3B = dr(prefix & "h3_b")
            ' ItemH4A and ItemH4B are kept as text, so LPILIST's INTEGER columns ll_h4_a and
            ' ll_h4_b arrive as trimmed digits, for example 2 becomes "2".
            If Not IsDBNull(dr(prefix & "h4_a")) Then .ItemH4A = Trim(dr(prefix & "h4_a") & "")
            If Not IsDBNull(dr(prefix & "h4_b")) Then .ItemH4B = Trim(dr(prefix & "h4_b") & "")
            If Not IsDBNull(dr(prefix & "i1_a1")) Then .ItemI1A1 = Trim(dr(prefix & "i1_a1") & "")
            If Not IsDBNull(dr(prefix & "i1_a2")) Then .ItemI1A2 = Trim(dr(prefix & "i1_a2") & "")
            If Not IsDBNull(dr(prefix & "i1_a3")) Then .ItemI1A3 = Trim(dr(prefix & "i1_a3") & "")
            If Not IsDBNull(dr(prefix & "i1_a4")) Then .ItemI1A4 = Trim(dr(prefix & "i1_a4") & "")
            If Not IsDBNull(dr(prefix & "i1_b1")) Then .ItemI1B1 = Trim(dr(prefix & "i1_b1") & "")
            If Not IsDBNull(dr(prefix & "i1_b2")) Then .ItemI1B2 = Trim(dr(prefix & "i1_b2") & "")
            If Not IsDBNull(dr(prefix & "i1_b3")) Then .ItemI1B3 = Trim(dr(prefix & "i1_b3") & "")
            If Not IsDBNull(dr(prefix & "i1_b4")) Then .ItemI1B4 = Trim(dr(prefix & "i1_b4") & "")
            If Not IsDBNull(dr(prefix & "i2_a")) Then .ItemI2A = dr(prefix & "i2_a")
            If Not IsDBNull(dr(prefix & "i2_b")) Then .ItemI2B = Trim(dr(prefix & "i2_b") & "")
            If Not IsDBNull(dr(prefix & "i3")) Then .ItemI3 = dr(prefix & "i3")
            If Not IsDBNull(dr(prefix & "i4_a")) Then .ItemI4A = dr(prefix & "i4_a")
            If Not IsDBNull(dr(prefix & "i4_b")) Then .ItemI4B = dr(prefix & "i4_b")
            If Not IsDBNull(dr(prefix & "i4_b1")) Then .ItemI4B1 = dr(prefix & "i4_b1")
            If Not IsDBNull(dr(prefix & "i4_b2")) Then .ItemI4B2 = dr(prefix & "i4_b2")
            If Not IsDBNull(dr(prefix & "i4_c")) Then .ItemI4C = dr(prefix & "i4_c")
            If Not IsDBNull(dr(prefix & "i4_d")) Then .ItemI4D = dr(prefix & "i4_d")
            If Not IsDBNull(dr(prefix & "i4_e")) Then .ItemI4E = dr(prefix & "i4_e")
            If Not IsDBNull(dr(prefix & "i5_a")) Then .ItemI5A = dr(prefix & "i5_a")
            If Not IsDBNull(dr(prefix & "i5_b")) Then .ItemI5B = dr(prefix & "i5_b")
            If Not IsDBNull(dr(prefix & "i5_c")) Then .ItemI5C = dr(prefix & "i5_c")
            If Not IsDBNull(dr(prefix & "i5_d")) Then .ItemI5D = dr(prefix & "i5_d")
            If Not IsDBNull(dr(prefix & "i5_d1")) Then .ItemI5D1 = dr(prefix & "i5_d1")
            If Not IsDBNull(dr(prefix & "i5_d2")) Then .ItemI5D2 = dr(prefix & "i5_d2")
            If Not IsDBNull(dr(prefix & "i5_e")) Then .ItemI5E = dr(prefix & "i5_e")
            If Not IsDBNull(dr(prefix & "i5_e1")) Then .ItemI5E1 = dr(prefix & "i5_e1")
            If Not IsDBNull(dr(prefix & "i5_e2")) Then .ItemI5E2 = dr(prefix & "i5_e2")
            If Not IsDBNull(dr(prefix & "i5_f")) Then .ItemI5F = dr(prefix & "i5_f")
            If Not IsDBNull(dr(prefix & "i5_g")) Then .ItemI5G = dr(prefix & "i5_g")
            If Not IsDBNull(dr(prefix & "j1")) Then .ItemJ1 = dr(prefix & "j1")
            If Not IsDBNull(dr(prefix & "k1_a")) Then .ItemK1A = dr(prefix & "k1_a")
            If Not IsDBNull(dr(prefix & "k1_b")) Then .ItemK1B = dr(prefix & "k1_b")
            If Not IsDBNull(dr(prefix & "k1_c")) Then .ItemK1C = dr(prefix & "k1_c")
            If Not IsDBNull(dr(prefix & "k1_d")) Then .ItemK1D = dr(prefix & "k1_d")
            If Not IsDBNull(dr(prefix & "k1_e")) Then .ItemK1E = dr(prefix & "k1_e")
            If Not IsDBNull(dr(prefix & "k1_f")) Then .ItemK1F = dr(prefix & "k1_f")
            If Not IsDBNull(dr(prefix & "k1_g")) Then .ItemK1G = dr(prefix & "k1_g")
            If Not IsDBNull(dr(prefix & "k1_h")) Then .ItemK1H = dr(prefix & "k1_h")
            If Not IsDBNull(dr(prefix & "k1_i")) Then .ItemK1I = dr(prefix & "k1_i")
            If Not IsDBNull(dr(prefix & "k1_j")) Then .ItemK1J = dr(prefix & "k1_j")
            If Not IsDBNull(dr(prefix & "k1_k")) Then .ItemK1K = dr(prefix & "k1_k")
            If Not IsDBNull(dr(prefix & "k1_l")) Then .ItemK1L = dr(prefix & "k1_l")
            If Not IsDBNull(dr(prefix & "k2")) Then .ItemK2 = dr(prefix & "k2")
            ' Sucode is the last field read; header fields such as Chart, AdmitDate and Suname are
            ' not set here.
            If Not IsDBNull(dr(prefix & "sucode")) Then .Sucode = Trim(dr(prefix & "sucode") & "")
        End With
    End Sub

    ''' <summary>
    ''' Sums ADL scores: an item answer of 0 to 3 scores one more than itself, and any other value,
    ''' such as 4, scores 5. With All set, it reads ll_d1 to ll_d10 from dR and ignores the four
    ''' arguments, giving a total from 10 to 50; otherwise it sums D5, D6, D8 and D10, giving 4 to
    ''' 20. For example D5 0, D6 2, D8 4 and D10 1 give 1 + 3 + 5 + 2 = 11.
    ''' </summary>
    Public Function newADLGaesan(ByVal D5 As Integer, ByVal D6 As Integer, ByVal D8 As Integer, ByVal D10 As Integer, Optional ByVal dR As DataRow = Nothing, Optional ByVal All As Boolean = False) As Integer

        ' Select Case on an Object compares by value, so Integer arguments and the Double values
        ' returned by Val both match the cases 0 to 3.
        Dim adlGaesan As Func(Of Object, Integer) = Function(adlValue As Object) As Integer
                                                        Select Case adlValue
                                                            Case 0
                                                                Return 1
                                                            Case 1
                                                                Return 2
                                                            Case 2
                                                                Return 3
                                                            Case 3
                                                                Return 4
                                                            Case Else
                                                                ' 4
                                                                Return 5
                                                        End Select
                                                    End Function
        Dim myADL As Integer = 0
        ' All needs dR; passing All as True without a row makes the first column read throw
        ' NullReferenceException.
        If All = True Then
            ' Val turns each column into a Double, so a fraction such as 2.5 matches no case and
            ' scores 5, while text that does not start with a number reads as 0 and scores 1.
            myADL = myADL + adlGaesan(Val(dR("ll_d1")))
            myADL = myADL + adlGaesan(Val(dR("ll_d2")))
            myADL = myADL + adlGaesan(Val(dR("ll_d3")))
            myADL = myADL + adlGaesan(Val(dR("ll_d4")))
            myADL = myADL + adlGaesan(Val(dR("ll_d5")))
            myADL = myADL + adlGaesan(Val(dR("ll_d6")))
            myADL = myADL + adlGaesan(Val(dR("ll_d7")))
            myADL = myADL + adlGaesan(Val(dR("ll_d8")))
            myADL = myADL + adlGaesan(Val(dR("ll_d9")))
            myADL = myADL + adlGaesan(Val(dR("ll_d10")))
        Else
            myADL = myADL + adlGaesan(D5)
            myADL = myADL + adlGaesan(D6)
            myADL = myADL + adlGaesan(D8)
            myADL = myADL + adlGaesan(D10)
        End If

        Return myADL

    End Function
End Module
