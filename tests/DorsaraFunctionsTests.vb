Imports DORSARA

''' <summary>
''' Functions and renvobexEmail are tested against files in a test database's folder, with a fixed
''' IV and key so encrypted values repeat from run to run.
''' </summary>
Public Class DorsaraFunctionsTests
    Private ReadOnly wFc As New Functions With {.parmIV = "test-iv", .parmKey = "test-key"}
    ''' <summary>
    ''' Only the folder of the local test database is used: logs, text files and the config file are
    ''' written there.
    ''' </summary>
    Private ReadOnly wFolder As String = New TestDb("local.sql").Folder

    <Fact>
    Public Sub MacListHoldsThisComputersAdapterInColonForm()
        Dim wList As Array = wFc.GetMacAddr()
        Dim wFirst As String = CStr(wList(0))
        ' The first entry is six upper-case hex pairs joined by colons.
        Assert.Matches("^([0-9A-F]{2}:){5}[0-9A-F]{2}$", wFirst)
        ' The lookup compares against the colon-free form: the stripped address is found, and the
        ' address with colons is not.
        Assert.True(wFc.FindMacAddrInList(wList, wFirst.Replace(":", "")))
        Assert.False(wFc.FindMacAddrInList(wList, wFirst))
    End Sub

    <Fact>
    Public Sub GuidIsNewEachTime()
        Dim wGuid As String = wFc.CreateGUID()
        ' 36 characters is the hyphenated GUID form: 32 hex digits and 4 hyphens.
        Assert.Equal(36, wGuid.Length)
        Assert.NotEqual(wGuid, wFc.CreateGUID())
    End Sub

    <Fact>
    Public Sub LogsAppendTimestampedBlocks()
        Assert.Null(wFc.WriteLog(wFolder, "first"))
        Assert.Null(wFc.WriteLog(wFolder, "second"))
        Assert.Null(wFc.WriteLog(wFolder, "third", "Other.TXT"))
        Dim wLog As String = File.ReadAllText(Path.Combine(wFolder, "Log.TXT"))
        ' Each WriteLog call adds a block headed by 36 asterisks, a space and a digit. The third
        ' call went to Other.TXT, so Log.TXT holds exactly 2 blocks.
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(wLog, "\*{36} \d").Count)
        Assert.Contains("first", wLog)
        Assert.True(wLog.IndexOf("first") < wLog.IndexOf("second"))
        Assert.Contains("third", File.ReadAllText(Path.Combine(wFolder, "Other.TXT")))
    End Sub

    <Fact>
    Public Sub ExceptionReportMarksTheFailingStatementAndIsLogged()
        Dim wInner As New InvalidOperationException("no such table: nowhere")
        ' The DSException takes the message, the statements, the index of the failing one (1, the
        ' second) and the inner exception.
        Dim wEx As New DSException("batch failed", New String() {"select 1", "select * from nowhere", "select 3"}, 1, wInner)
        Dim wMessage As String = Nothing
        ' The message comes back through the ByRef argument. The report lists the statements one
        ' per line and prefixes the failing one with "====> ". It includes an inner-exception
        ' section and the failed mail attempt's SendEmailFixed report, and it is appended to
        ' ErrorLog.TXT.
        Dim wReport As String = wFc.ProcessExceptionAndLog(wEx, wMessage, wFolder)
        Assert.Equal("batch failed", wMessage)
        Assert.Contains("select 1" & vbNewLine & "====> select * from nowhere" & vbNewLine & "select 3", wReport)
        Assert.Contains("Inner Exception", wReport)
        Assert.Contains("SendEmailFixed Exception", wReport)
        Assert.Contains("====> select * from nowhere", File.ReadAllText(Path.Combine(wFolder, "ErrorLog.TXT")))
    End Sub

    <Fact>
    Public Sub ErrorReportWritesOnlyTheFieldsGiven()
        Dim wMail As String = wFc.WriteErrorLog(wFolder, "frmX", "", "E1", "bad value", "", "", "", "u7")
        Assert.Contains("User ID: u7", wMail)
        Dim wLog As String = File.ReadAllText(Path.Combine(wFolder, "ERRORLOG.TXT"))
        Assert.Contains("frmX" & Environment.NewLine & "E1...bad value" & Environment.NewLine, wLog)
        Assert.DoesNotContain("u7", wLog)
        ' A Nothing form name makes WriteErrorLog return its own exception report rather than
        ' throw.
        Assert.StartsWith("************* WriteErrorLog Exception", wFc.WriteErrorLog(wFolder, Nothing, "", "", "", "", "", "", ""))
        Assert.StartsWith("plain message" & vbNewLine & "****", wFc.ProcessErrorAndLog(wFolder, "plain message"))
    End Sub

    <Fact>
    Public Sub FilesAreWrittenAndReadBackWithTheTrailingEmptySlot()
        ' WriteFile appends, so the second call adds "three" after the first two lines.
        Assert.Null(wFc.WriteFile(wFolder, New String() {"one", "two"}, "lines.txt"))
        Assert.Null(wFc.WriteFile(wFolder, New String() {"three"}, "lines.txt"))
        Dim wLines As Array = wFc.ReadFile(wFolder, "lines.txt")
        ' ReadFile's array has one more slot than the file has lines, and that last slot is
        ' Nothing. A missing file gives Nothing.
        Assert.Equal(New Object() {"one", "two", "three", Nothing}, wLines.Cast(Of Object)().ToArray())
        Assert.Null(wFc.ReadFile(wFolder, "missing.txt"))
    End Sub

    <Fact>
    Public Sub ConfigValuesAreReadAndModified()
        Dim wConfig As String = Path.Combine(wFolder, "app.config")
        File.WriteAllText(wConfig, "<configuration><appSettings><add key=""Server"" value=""alpha""/></appSettings></configuration>")
        Assert.Equal("alpha", wFc.GetConfigFileElement(wFolder, wConfig, "Server"))
        Assert.Equal("ERROR", wFc.GetConfigFileElement(wFolder, wConfig, "Port"))
        wFc.ModifyConfigFile(wFolder, wConfig, "Server", "beta")
        ' ModifyConfigFile changes an existing key and adds a missing one, as the two reads that
        ' follow show.
        wFc.ModifyConfigFile(wFolder, wConfig, "Port", "25")
        Assert.Equal("beta", wFc.GetConfigFileElement(wFolder, wConfig, "Server"))
        Assert.Equal("25", wFc.GetConfigFileElement(wFolder, wConfig, "Port"))
        File.WriteAllText(wConfig, "<configuration/>")
        Assert.Equal("AppSettings are missing", wFc.GetConfigFileElement(wFolder, wConfig, "Server"))
    End Sub

    <Fact>
    Public Sub EncryptionRoundTripsAndDependsOnTheKey()
        Dim wCode As String = wFc.EncryptData("12 radios in cache")
        Assert.NotEqual("12 radios in cache", wCode)
        Assert.Equal(wCode, wFc.EncryptData("12 radios in cache"))
        Assert.Equal("12 radios in cache", wFc.DecryptData(wCode))
        Dim wOther As New Functions With {.parmIV = "test-iv", .parmKey = "other-key"}
        Assert.NotEqual(wCode, wOther.EncryptData("12 radios in cache"))
    End Sub

    <Fact>
    Public Sub MailGoesToTheLocalServer()
        ' SendEmailTo is given no port, so the sink listens on 25. The second sink takes its own
        ' port, which is passed to SendEmail explicitly.
        Dim wSink As New SmtpSink(25)
        Assert.Null(wFc.SendEmailTo("ops@example.org", "app@example.org", "Cache count", "12 radios", "127.0.0.1"))
        wSink.Wait()
        Assert.Contains("12 radios", wSink.Message)
        wSink = New SmtpSink
        Assert.Null(New renvobexEmail().SendEmail("ops@example.org", "", "Check in", "radio 7 back", "app@example.org", "", "127.0.0.1", "user", "pw", wSink.Port, False))
        wSink.Wait()
        Assert.Contains("radio 7 back", wSink.Message)
    End Sub

    <Fact>
    Public Sub MailThatCannotGoOutReturnsItsReport()
        Assert.StartsWith("************* SendEmailFixed Exception", wFc.SendEmailFixed("body"))
        Assert.StartsWith("************* SendEmailTo Exception", wFc.SendEmailTo("not an address", "app@example.org", "s", "b", "localhost"))
        Assert.StartsWith("Login NOT successful...", wFc.SendEmail("Ops", "ops@example.org", "app@example.org", "s", "b", "u", "p", "127.0.0.1"))
        ' Port 1 has no listener, so the call returns a report instead of Nothing.
        Assert.NotNull(New renvobexEmail().SendEmail("ops@example.org", "", "s", "b", "app@example.org", "", "127.0.0.1", "u", "p", 1, False))
    End Sub

    <Fact>
    Public Sub AddressChecks()
        Assert.True(wFc.IsEmailAddrValid("ann.lee@example.org"))
        Assert.True(wFc.IsEmailAddrValid("ann@example.DE"))
        ' With this domain, the upper-case .COM ending is refused while the upper-case .DE ending
        ' is accepted.
        Assert.False(wFc.IsEmailAddrValid("ann@example.COM"))
        Assert.False(wFc.IsEmailAddrValid(""))
        Dim wEmail As New renvobexEmail
        ' ValidateEmailAddress gives False for the well-formed address and True for the malformed
        ' one, so True marks a refused address.
        Assert.False(wEmail.ValidateEmailAddress("ann@example.org"))
        Assert.True(wEmail.ValidateEmailAddress("ann at example"))
    End Sub

    <Fact>
    Public Sub SmallHelpers()
        Assert.Equal(1.5, wFc.ConvertMinToHours(90))
        Assert.Equal("00:00:00", wFc.TimeSinceStart(Now))
        ' For 3725 seconds: 3600 make 1 hour, 120 make 2 minutes and 5 are left, giving
        ' "01:02:05".
        Assert.Equal("01:02:05", wFc.TimeSinceStart(Now.AddSeconds(-3725)))
        ' The text after "Version=" in an assembly's full name is returned, up to the next comma.
        Assert.Equal("1.2.3.4", wFc.GetDLLversion("DORSARA, Version=1.2.3.4, Culture=neutral"))
        ' Each single quote is doubled, as needed inside an SQL string literal.
        Assert.Equal("O''Neil", wFc.EditTextForQuotes("O'Neil"))
        Dim wStart As Date = Now
        wFc.Sleep(0, 0, 1)
        ' Sleep(0, 0, 1) is expected to wait about one second. The 900 ms bound leaves room for
        ' clock granularity.
        Assert.True(Now.Subtract(wStart).TotalMilliseconds >= 900)
    End Sub
End Class
