' Test helpers: the program's start as Sub Main runs it (without the message loop), private members reached
' by name, the database stand-in queried directly, and the program run as its own process.
Imports System.Reflection
Imports MySql.Data.MySqlClient

Friend Module Program
    Friend ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Friend ReadOnly ExePath As String = IO.Path.Combine(Folder, "jalveNex.exe")
    Private prepared As Boolean

    Private sent As Boolean

    ' The seed data fresh from the MariaDB stand-in, then the send page's batch send of October and November 2025.
    Friend Function SendSeedMonths() As frmLPMain3
        Dim script As String = IO.Path.GetFullPath(IO.Path.Combine(Folder, "../../../../../stubs/mariadb/start.sh"))
        Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
        If prepared Then CreateTables() Else Prepare()
        Dim form As New frmLPMain3
        Send(form, "10", "11")
        sent = True
        Return form
    End Function

    ' The send page's months of 2025, its criteria and its send button.
    Friend Sub Send(form As frmLPMain3, fromMonth As String, toMonth As String, Optional criteria As String = "02 2019년 2주기 기준")
        form.cmbYY1.Text = "2025"
        form.cmbMM1.Text = fromMonth
        form.cmbYY2.Text = "2025"
        form.cmbMM2.Text = toMonth
        form.cmbJogun.Text = criteria
        CallPrivate(form, "cmdSend_Click", form.cmdSend, EventArgs.Empty)
    End Sub

    ' The sent months, sent again only where an earlier test changed them.
    Friend Function SentForm() As frmLPMain3
        If sent Then Return New frmLPMain3
        Return SendSeedMonths()
    End Function

    ' Tests that change the sent data say so, so that the next test sends again.
    Friend Sub Changed()
        sent = False
    End Sub

    ' Sub Main's steps before Application.Run: settings, both connections, the encryption mode, the tables.
    Friend Sub Prepare()
        If prepared Then Return
        modLPInspect.Read_Setup()
        CallShared(GetType(modLPInspect), "OPEN_Maria_DB", modLPInspect.LocalDbConnection, Setup.dbIP, Setup.dbPort, Setup.OcsDatabaseName, Setup.OCSID, Setup.OcsPassword)
        CallShared(GetType(modLPInspect), "OPEN_Maria_DB", modLPInspect.OcsDbConnection, Setup.OcsDbIp, Setup.OCSdbPort, Setup.OcsDatabaseName, Setup.OCSID, Setup.OcsPassword)
        CallShared(GetType(modLPInspect), "DBEncryptType")
        CreateTables()
        prepared = True
    End Sub

    Private Sub CreateTables()
        For Each table As String In {"LPBase", "LPIStats", "LPIList", "LPIGood", "LPISK", "LPIResult"}
            modLPInspect.Table_Create(table, Setup.OcsDatabaseName)
        Next
    End Sub

    Friend Function CallShared(type As Type, name As String, ParamArray args As Object()) As Object
        Return Invoke(type, Nothing, name, args)
    End Function

    Friend Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return Invoke(target.GetType(), target, name, args)
    End Function

    Private Function Invoke(type As Type, target As Object, name As String, args As Object()) As Object
        Dim method As MethodInfo = type.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).
            First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length)
        Try
            Return method.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Friend Function Query(sql As String, ParamArray values As Object()) As DataTable
        If Setup.OcsPassword Is Nothing Then modLPInspect.Read_Setup()
        Using con As New MySqlConnection("SERVER=127.0.0.1;PORT=3108;UID=csuser;PWD=" & Setup.OcsPassword & ";DATABASE=cs2002;")
            Dim cmd As New MySqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable
            con.Open()
            table.Load(cmd.ExecuteReader())
            Return table
        End Using
    End Function

    ' The rows that DeleteList removes for one assessment: its LPILIST, LPIRESULT and LPIGOOD2 rows and its month's LPISK2 rows.
    Friend Function AssessmentRows(chart As String, symd As String) As Long
        Return CLng(Query("SELECT (SELECT COUNT(*) FROM LPILIST WHERE ll_chart = @p0 AND ll_symd = @p1) + " &
                          "(SELECT COUNT(*) FROM LPIRESULT WHERE lr_chart = @p0 AND lr_symd = @p1) + " &
                          "(SELECT COUNT(*) FROM LPIGOOD2 WHERE lg_chart = @p0 AND lg_symd = @p1) + " &
                          "(SELECT COUNT(*) FROM LPISK2 WHERE lk_chart = @p0 AND lk_symd = LEFT(@p1, 6))", chart, symd).Rows(0)(0))
    End Function

    ' Runs jalveNex.exe with the given arguments, hands the running process to check, then ends it.
    Friend Function RunProgram(arguments As String, check As Func(Of Process, Boolean), seconds As Integer) As Boolean
        Dim info As New ProcessStartInfo("mono", """" & ExePath & """ " & arguments) With {.UseShellExecute = False, .WorkingDirectory = Folder}
        Using p As Process = Process.Start(info)
            Dim until As Date = Date.Now.AddSeconds(seconds)
            Try
                Do While Date.Now < until
                    If check(p) Then Return True
                    Threading.Thread.Sleep(500)
                Loop
                Return False
            Finally
                If Not p.HasExited Then p.Kill()
                p.WaitForExit()
            End Try
        End Using
    End Function

    ' Whether the program set a control visible (Visible also asks whether the form is shown; Mono keeps the setting here).
    Friend Function SetVisible(control As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control))
    End Function

    ' The titles of the windows on the X display.
    Friend Function WindowTitles() As String
        Dim info As New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("LANG") = "C.UTF-8"
        Using p As Process = Process.Start(info)
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function
End Module

' Acts on each form of the named type that the program shows modally while this lives; a message box is
' answered and what it said is kept. A failure inside the action, or a form that stays open after it, closes
' the form and is thrown by Check.
Friend Class Modal
    Implements IDisposable
    Friend ReadOnly Texts As New List(Of String)
    Private ReadOnly typeName As String
    Private ReadOnly action As Action(Of Form)
    Private ReadOnly timer As New Timer With {.Interval = 100}
    Private ReadOnly handled As New HashSet(Of Form)
    Private failure As Exception

    Friend Sub New(typeName As String, action As Action(Of Form))
        Me.typeName = typeName
        Me.action = action
        AddHandler timer.Tick, AddressOf Modal_Tick
        timer.Start()
    End Sub

    Friend Shared Function Answer(result As DialogResult) As Modal
        Dim boxes As Modal = Nothing
        boxes = New Modal("MessageBoxForm", Sub(box)
                                                boxes.Texts.Add(String.Join(" | ", box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                    Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(box)))))
                                                box.DialogResult = result
                                            End Sub)
        Return boxes
    End Function

    Private Sub Modal_Tick(sender As Object, e As EventArgs)
        For Each shown As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = typeName AndAlso f.Visible).ToList()
            Try
                If handled.Contains(shown) Then Throw New Exception(typeName & " stayed open")
                handled.Add(shown)
                action(shown)
            Catch ex As Exception
                failure = ex
                shown.Close()
            End Try
        Next
    End Sub

    Friend Sub Check()
        If failure IsNot Nothing Then Throw New Exception("In the modal form: " & failure.Message, failure)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
