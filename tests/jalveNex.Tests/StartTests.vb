' Job 1: the start with no arguments.
Public Class StartTests

    <Fact>
    Public Sub StartCreatesTheTablesCopiesTheRulesAndShowsTheMainWindowWithTheYearAndMonthLists()
        ' Both tables are dropped so the start has to rebuild them: the rules table must come back
        ' with as many rows as test.LPBASE, and the result table must come back empty.
        Query("DROP TABLE IF EXISTS LPIRESULT")
        Query("DROP TABLE IF EXISTS LPBASE")
        Changed()
        ' Each title is matched inside its quotes, so a title must be exactly the caption, the
        ' current year (e.g. "2025") or the two-digit month (e.g. "03" in March), not merely
        ' contain it.
        Dim shown As Boolean = RunProgram("", Function(p)
                                                  Dim titles As String = WindowTitles()
                                                  Return titles.Contains("""장기요양 점검표 분석 프로그램""") AndAlso titles.Contains("""" & Date.Now.Year & """") AndAlso titles.Contains("""" & Date.Now.ToString("MM") & """")
                                              End Function, 90)
        Assert.True(shown)
        Assert.Equal(Query("SELECT COUNT(*) FROM test.LPBASE").Rows(0)(0), Query("SELECT COUNT(*) FROM LPBASE").Rows(0)(0))
        Assert.Equal(0L, Query("SELECT COUNT(*) FROM LPIRESULT").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AServerNamedByItsHostIsReachedByItsAddress()
        ' The host name "localhost" must resolve to the IPv4 loopback address rather than be
        ' returned unchanged.
        Assert.Equal("127.0.0.1", modLPInspect.ComputerIPSeek("localhost"))
    End Sub

    <Fact>
    Public Sub TheRulesServerIsReachedWithTheAccountThatTheOcsSetupNames()
        Prepare()
        Dim password As String = Setup.ServerPassword
        Try
            Setup.ServerPassword = "not the setup's password"
            Dim args As Object() = {Nothing, "", "3306", ""}
            ' The method is called by reflection, so the connection it creates is written back
            ' into args(0), where the assert reads it.
            CallShared(GetType(modLPInspect), "ServerConnectMariaDB", args)
            Assert.Equal(ConnectionState.Closed, CType(args(0), MySql.Data.MySqlClient.MySqlConnection).State)
        Finally
            ' The shared password is restored even if the assert fails, so later tests see the
            ' setup's value.
            Setup.ServerPassword = password
        End Try
    End Sub
End Class
