' Provides mail, logging, file, configuration, time and encryption helpers for a host program,
' which sets the public parm fields and then calls the methods it needs. Errors flow through
' ProcessException, which turns an exception and those parm fields into a text report. The
' ProcessErrorAndLog and ProcessExceptionAndLog methods mail such a report with SendEmailFixed and
' write it with a WriteErrorLog overload; only the nine-argument ProcessErrorAndLog logs before it
' mails. The mail and file-writing methods, apart from the nine-argument WriteErrorLog, return
' Nothing on success and the error text on failure, so callers test the result with IsNothing.
Imports System.IO
Imports System.Xml
Imports System.Management
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Imports Chilkat

''' <summary>
''' This class contains functions that should apply to all applications.
''' </summary>
''' <remarks></remarks>
Public Class Functions
    ''' <summary>
    ''' Identity values copied into every report header, and parmApplication also into the
    ''' SendEmailFixed subject; these defaults appear when the host never assigns them.
    ''' </summary>
    Public parmApplication As String = "Test Application"
    Public parmUser As String = "No login to Application"
    Public parmProgramVersion As String = "1"
    Public parmDLLVersion As String = "1"
    ''' <summary>
    ''' These have no default and are read only when a report is built, so an unset one prints as
    ''' nothing after its "=".
    ''' </summary>
    Public parmDomainName As String
    Public parmComputerName As String
    Public parmComputerUser As String
    ''' <summary>
    ''' IV and key text given to a new Enc object on every EncryptData and DecryptData call; they
    ''' must be assigned before either call.
    ''' </summary>
    Public parmIV As String
    Public parmKey As String
    Friend WithEvents wTimer As New Timers.Timer

    ''' <summary>
    ''' Asks WMI for every network adapter configuration and keeps the MacAddress of each one whose
    ''' IPEnabled value prints as "True", in enumeration order.
    ''' </summary>
    Public Function GetMacAddr() As Array
        Dim wClass As New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim wObjects As ManagementObjectCollection = wClass.GetInstances()
        Dim wOb As ManagementObject
        Dim wMac() As String
        wOb = Nothing
        wMac = Nothing
        Dim I As Long = 0

        For Each wOb In wObjects
            If wOb.Item("IPEnabled").ToString = "True" Then
                ' The array grows one slot per kept adapter, so its length equals the number of
                ' IP-enabled adapters and no empty slot trails it.
                ReDim Preserve wMac(CInt(I))
                wMac(CInt(I)) = wOb.Item("MacAddress").ToString
                I += 1
            End If
        Next
        ' wOb here is the last object the loop enumerated.
        wOb.Dispose()
        wOb = Nothing
        wObjects.Dispose()
        wObjects = Nothing
        wClass.Dispose()
        wClass = Nothing

        Return wMac
    End Function

    Public Function FindMacAddrInList(ByVal aArray As Array, ByVal aMacAddr As String) As Boolean
        'This function will look for a mac address in the array and return True if found.
        Dim J As Integer
        Dim aTemp As String

        For J = 0 To (aArray.Length - 1)
            ' Colons are stripped from each stored entry before an exact, case-sensitive compare,
            ' so aMacAddr must be given without separators: a stored "00:1A:2B:3C:4D:5E" matches
            ' only "001A2B3C4D5E".
            aTemp = aArray(J).Replace(":", "")
            If aMacAddr = aTemp Then
                Return True
            End If
        Next J

        Return False
    End Function

    Public Function CreateGUID() As String
        Dim wGuid As Guid = New Guid()

        ' NewGuid replaces the initial value; ToString gives the 36-character hyphenated form.
        wGuid = Guid.NewGuid
        Return wGuid.ToString
    End Function

    ''' <summary>
    ''' Mails aBody as an error notice using the fixed sender, recipient and SMTP host; it returns
    ''' Nothing when Send completes and a labelled ProcessException report when any step throws.
    ''' </summary>
    Public Function SendEmailFixed(ByVal aBody As String) As String
        Dim wMail As MailMessage = Nothing
        Dim wServer As SmtpClient = Nothing
        Dim wError As String = Nothing
        Dim wOrigError As String

        Try
            wMail = New MailMessage
            wMail.From = New MailAddress("appl@company.example")
            wMail.To.Add("support@company.example")
            wMail.Subject = "RENVOBEX Application Error: " & parmApplication
            wMail.Body = aBody
            wServer = New SmtpClient("mail.company.example")
            wServer.Send(wMail)
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* SendEmailFixed Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        Finally
            If wMail IsNot Nothing Then wMail.Dispose()
            If wServer IsNot Nothing Then wServer.Dispose()
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Same flow as SendEmailFixed, but the addresses, subject and host come from the caller.
    ''' </summary>
    Public Function SendEmailTo(ByVal aTo As String, ByVal aFrom As String, ByVal aSubject As String, ByVal aBody As String, ByVal aEmailServer As String) As String
        Dim wMail As MailMessage = Nothing
        Dim wServer As SmtpClient = Nothing
        Dim wError As String = Nothing
        Dim wOrigError As String

        Try
            wMail = New MailMessage
            wMail.From = New MailAddress(aFrom)
            wMail.To.Add(aTo)
            wMail.Subject = aSubject
            wMail.Body = aBody
            wServer = New SmtpClient(aEmailServer)
            wServer.Send(wMail)
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* SendEmailTo Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        Finally
            If wMail IsNot Nothing Then wMail.Dispose()
            If wServer IsNot Nothing Then wServer.Dispose()
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Sends through Chilkat MailMan with an SMTP login, and checks that login before it builds the
    ''' message, so a bad account is reported without composing anything.
    ''' </summary>
    Public Function SendEmail(ByVal aToDesc As String, ByVal aToEmail As String, ByVal aFrom As String, ByVal aSubject As String, ByVal aBody As String, ByVal aUser As String, ByVal aPass As String, ByVal aEmailServer As String, Optional ByVal aBcc As String = "None", Optional ByVal aCC As String = "None", Optional ByVal aReplyTo As String = "None") As String
        Dim wServer As Chilkat.MailMan
        Dim wMail As Chilkat.Email
        Dim wRet As Boolean
        Dim wError As String = Nothing
        Dim wOrigError As String

        wServer = New Chilkat.MailMan
        wMail = New Chilkat.Email

        Try
            'Chilkat works on any type of email server so it works on exchange servers. see below..

            wRet = wServer.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")

            wServer.SmtpHost = aEmailServer
            wServer.SmtpUsername = aUser    'This is your outlook/Network id.
            wServer.SmtpPassword = aPass    'This is your outlook/Network password.

            wRet = False
            ' On False, the returned text is a fixed notice followed by LastErrorText.
            wRet = wServer.VerifySmtpLogin()
            If wRet = False Then
                wError = "Login NOT successful..." & wServer.LastErrorText
                wMail = Nothing
                wServer = Nothing
                Return wError
            End If

            wMail.From = aFrom
            wMail.AddTo(aToDesc, aToEmail)
            wMail.Subject = aSubject
            wMail.Body = aBody
            ' "None" marks an optional field as not supplied; any other text, even an empty
            ' string, is passed to Chilkat.
            If aBcc <> "None" Then
                wMail.AddMultipleBcc(aBcc)
            End If
            If aCC <> "None" Then
                wMail.AddMultipleCC(aCC)
            End If
            If aReplyTo <> "None" Then
                wMail.ReplyTo = aReplyTo
            End If
            ' A failed send keeps LastErrorText in wError, but the connection is still closed, so
            ' the method returns Nothing only when no step set wError.
            wRet = wServer.SendEmail(wMail)
            If wRet = False Then
                wError = wServer.LastErrorText
            End If
            wRet = wServer.CloseSmtpConnection()
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* SendEmail Exception ******************" & vbNewLine & wOrigError
            wError = wOrigError
        End Try

        wMail = Nothing
        wServer = Nothing

        Return wError
    End Function

    ''' <summary>
    ''' Appends a starred separator line with the current local date and time, then aMessage, to
    ''' Log.TXT in aPath. A backslash is put in front of the file name, so aPath is given without a
    ''' trailing one.
    ''' </summary>
    Public Function WriteLog(ByVal aPath As String, ByVal aMessage As String) As String
        'This function will look for the file in order to open it an append to the end of the file.
        'If the file does not exist the function will create the file and then write to it.
        Dim wOrigError As String
        Dim wError As String = Nothing
        Try

            Dim wObjFileStream As FileStream
            Dim wObjStreamWriter As StreamWriter
            Dim wFilename As String

            wFilename = "\Log.TXT"

            ' An existing log is opened at its end so earlier entries stay; otherwise a new file
            ' is created.
            If File.Exists(aPath & wFilename) Then
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Append)
            Else
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Create)
            End If
            wObjStreamWriter = New StreamWriter(wObjFileStream)
            wObjStreamWriter.WriteLine(vbNewLine & "************************************ " & Now() & " ************************************")
            wObjStreamWriter.WriteLine(aMessage)
            ' Closing the writer flushes the text and closes the underlying FileStream, so the
            ' next call can open the file.
            wObjStreamWriter.Close()
            wObjStreamWriter = Nothing
            wObjFileStream = Nothing
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* WriteErrorLog Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        End Try

        Return Nothing
    End Function
    ''' <summary>
    ''' Works like the two-argument WriteLog but takes the name from aFileName: aPath "C:\Logs" with
    ''' "Run.txt" writes C:\Logs\Run.txt.
    ''' </summary>
    Public Function WriteLog(ByVal aPath As String, ByVal aMessage As String, ByVal aFileName As String) As String
        'This function will look for the file in order to open it an append to the end of the file.
        'If the file does not exist the function will create the file and then write to it.
        Dim wOrigError As String
        Dim wError As String = Nothing
        Try

            Dim wObjFileStream As FileStream
            Dim wObjStreamWriter As StreamWriter
            Dim wFilename As String

            wFilename = "\" & aFileName

            If File.Exists(aPath & wFilename) Then
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Append)
            Else
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Create)
            End If
            wObjStreamWriter = New StreamWriter(wObjFileStream)
            wObjStreamWriter.WriteLine(vbNewLine & "************************************ " & Now() & " ************************************")
            wObjStreamWriter.WriteLine(aMessage)
            wObjStreamWriter.Close()
            wObjStreamWriter = Nothing
            wObjFileStream = Nothing
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* WriteErrorLog Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Reads each line of aPath\aFileName into a String array; the caller gets Nothing both when
    ''' the file is absent and when reading throws.
    ''' </summary>
    Public Function ReadFile(ByVal aPath As String, ByVal aFileName As String) As Array
        Dim wOrigError As String
        Dim wLines(), wLine As String

        wOrigError = Nothing
        wLine = Nothing
        ' The array starts with one slot. Each line fills the last slot, then ReDim adds an empty
        ' one, so the result always ends with one Nothing element: a two-line file gives length 3
        ' and an empty file gives length 1.
        ReDim wLines(0)
        Try

            Dim wObjFileStream As FileStream
            Dim wObjStreamReader As StreamReader
            Dim wFilename As String


            wFilename = "\" & aFileName

            If File.Exists(aPath & wFilename) Then
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Open)
            Else
                Return Nothing
            End If
            wObjStreamReader = New StreamReader(wObjFileStream)
            wLine = wObjStreamReader.ReadLine()
            Do Until wLine Is Nothing
                wLines(wLines.Length - 1) = wLine
                ReDim Preserve wLines(wLines.Length)
                wLine = wObjStreamReader.ReadLine()
            Loop
            wObjStreamReader.Close()
            wObjStreamReader = Nothing
            wObjFileStream = Nothing
        Catch ex As System.Exception
            ' ProcessException overwrites wLine with ex.Message through ByRef; the report stays
            ' local and the caller sees only Nothing.
            wOrigError = ProcessException(ex, wLine)
            wOrigError = "************* WriteErrorLog Exception ******************" & vbNewLine & wOrigError
            Return Nothing
        End Try

        Return wLines
    End Function

    ''' <summary>
    ''' Writes each element of aLines as its own line after any existing content; unlike WriteLog it
    ''' adds no timestamp line, and an empty array still creates a missing file.
    ''' </summary>
    Public Function WriteFile(ByVal aPath As String, ByVal aLines() As String, ByVal aFileName As String) As String
        'This function will look for the file in order to open it an append to the end of the file.
        'If the file does not exist the function will create the file and then write to it.
        Dim wOrigError As String
        Dim wError As String = Nothing
        Try

            Dim wObjFileStream As FileStream
            Dim wObjStreamWriter As StreamWriter
            Dim wFilename As String
            Dim I As Integer

            wFilename = "\" & aFileName

            If File.Exists(aPath & wFilename) Then
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Append)
            Else
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Create)
            End If
            wObjStreamWriter = New StreamWriter(wObjFileStream)
            With wObjStreamWriter
                For I = 0 To aLines.Count - 1
                    .WriteLine(aLines(I))
                Next
            End With
            wObjStreamWriter.Close()
            wObjStreamWriter = Nothing
            wObjFileStream = Nothing
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* WriteErrorLog Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        End Try

        Return Nothing

    End Function

    Public Function WriteErrorLog(ByVal aPath As String, ByVal aMessage As String) As String
        'This function will look for the file in order to open it an append to the end of the file.
        'If the file does not exist the function will create the file and then write to it.
        Dim wOrigError As String
        Dim wError As String = Nothing
        Try

            Dim wObjFileStream As FileStream
            Dim wObjStreamWriter As StreamWriter
            Dim wFilename As String

            ' Both ProcessErrorAndLog(aPath, aMessage) and ProcessExceptionAndLog write their
            ' reports through this overload.
            wFilename = "\ErrorLog.TXT"

            If File.Exists(aPath & wFilename) Then
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Append)
            Else
                wObjFileStream = New FileStream(aPath & wFilename, FileMode.Create)
            End If
            wObjStreamWriter = New StreamWriter(wObjFileStream)
            wObjStreamWriter.WriteLine(vbNewLine & "************************************ " & Now() & " ************************************")
            wObjStreamWriter.WriteLine(aMessage)
            wObjStreamWriter.Close()
            wObjStreamWriter = Nothing
            wObjFileStream = Nothing
        Catch ex As System.Exception
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* WriteErrorLog Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Unlike the other writers, this overload returns text on success as well: a labelled report
    ''' of every field, which the nine-argument ProcessErrorAndLog sends as its email body.
    ''' </summary>
    Public Function WriteErrorLog(ByVal aPath As String, ByVal aScreenName As String, ByVal aDesc As String, ByVal aErr As String, ByVal aErrDesc As String, ByVal aSQL As String, ByVal aEmailTo As String, ByVal aEmailFrom As String, ByVal aUserId As String) As String
        'This function will open the file each time to write to the error log and then close the file.
        'If the file does not exist it will be created and then written to.
        Dim wOrigError As String
        Dim wError As String = Nothing
        Dim wFileStream As FileStream
        Dim wStreamWriter As StreamWriter = Nothing
        Dim wTextLine, wErrMsg As String

        ' FileMode.Append opens an existing ERRORLOG.TXT at its end and creates a missing one; on
        ' Windows' case-insensitive file system it is the same file as ErrorLog.TXT.
        Try
            'Log error in the error file.
            wFileStream = New FileStream(aPath & "\ERRORLOG.TXT", FileMode.Append)
            wStreamWriter = New StreamWriter(wFileStream)
            wTextLine = "******************** " & Now() & " ********************"
            wStreamWriter.WriteLine(wTextLine)
            ' Empty fields are left out of the file but still appear, labelled, in the returned
            ' report. Each text argument must be non-Nothing, because reading .Length on Nothing
            ' throws and sends control to the Catch.
            If aScreenName.Length > 0 Then
                wStreamWriter.WriteLine(aScreenName)
            End If
            If aDesc.Length > 0 Then
                wStreamWriter.WriteLine(aDesc)
            End If
            ' aErr and aErrDesc share one line as "aErr...aErrDesc"; when aErr is empty, aErrDesc
            ' is written alone, and only if it has text.
            If aErr.Length > 0 Then
                wStreamWriter.WriteLine(aErr & "..." & aErrDesc)
            Else
                If aErrDesc.Length > 0 Then
                    wStreamWriter.WriteLine(aErrDesc)
                End If
            End If
            If aSQL.Length > 0 Then
                wStreamWriter.WriteLine(aSQL)
            End If
            wStreamWriter.WriteLine("")
            wStreamWriter.Close()
            wStreamWriter = Nothing
            wFileStream = Nothing
            wErrMsg = wTextLine & vbNewLine
            wErrMsg = wErrMsg & "User ID: " & aUserId & vbNewLine
            wErrMsg = wErrMsg & "Screen Name: " & aScreenName & vbNewLine
            wErrMsg = wErrMsg & "Desc: " & aDesc & vbNewLine
            wErrMsg = wErrMsg & "Err: " & aErr & vbNewLine
            wErrMsg = wErrMsg & "Err Desc: " & aErrDesc & vbNewLine
            wErrMsg = wErrMsg & "SQL: " & aSQL & vbNewLine
            Return wErrMsg
        Catch ex As System.Exception
            ' Releases the file when a write above failed, so the next call can open it.
            If wStreamWriter IsNot Nothing Then wStreamWriter.Close()
            wOrigError = ProcessException(ex, wError)
            wOrigError = "************* WriteErrorLog Exception ******************" & vbNewLine & wOrigError
            Return wOrigError
        End Try

    End Function
    ''' <summary>
    ''' Mails the context header plus aMessage first, then logs aMessage followed by the mail result
    ''' to ErrorLog.TXT, and returns that logged text with any log-write error appended.
    ''' </summary>
    Public Function ProcessErrorAndLog(ByVal aPath As String, ByVal aMessage As String) As String
        Dim wReturn As String
        Dim wReturn2 As String
        Dim wSendEmail As String

        wSendEmail = "Application=" & parmApplication & vbNewLine
        wSendEmail = wSendEmail & "Login Id=" & parmUser & vbNewLine
        wSendEmail = wSendEmail & "Domain=" & parmDomainName & vbNewLine
        wSendEmail = wSendEmail & "Computer Name=" & parmComputerName & vbNewLine
        wSendEmail = wSendEmail & "Computer User=" & parmComputerUser & vbNewLine
        wSendEmail = wSendEmail & "Program Version=" & parmProgramVersion & vbNewLine
        wSendEmail = wSendEmail & "DLL Version=" & parmDLLVersion & vbNewLine
        wSendEmail = wSendEmail & aMessage

        wReturn = SendEmailFixed(wSendEmail)

        ' After a successful send wReturn is Nothing, which concatenates as an empty string, so
        ' the logged text is aMessage and a line break.
        wReturn2 = aMessage & vbNewLine & wReturn

        Dim wError As String = WriteErrorLog(aPath, wReturn2)

        If Not IsNothing(wError) Then
            wReturn2 = wReturn2 & vbNewLine & wError
        End If

        Return wReturn2

    End Function

    ''' <summary>
    ''' Logs first and mails second: the report from the nine-argument WriteErrorLog, or its error
    ''' text if the write failed, becomes the mail body after the context header.
    ''' </summary>
    Public Function ProcessErrorAndLog(ByVal aPath As String, ByVal aScreenName As String, ByVal aDesc As String, ByVal aErr As String, ByVal aErrDesc As String, ByVal aSQL As String, ByVal aEmailTo As String, ByVal aEmailFrom As String, ByVal aUserId As String) As String
        Dim wReturn As String
        Dim wReturn2 As String
        Dim wError As String
        Dim wSendEmail As String

        wError = WriteErrorLog(aPath, aScreenName, aDesc, aErr, aErrDesc, aSQL, aEmailTo, aEmailFrom, aUserId)

        wSendEmail = "Application=" & parmApplication & vbNewLine
        wSendEmail = wSendEmail & "Login Id=" & parmUser & vbNewLine
        wSendEmail = wSendEmail & "Domain=" & parmDomainName & vbNewLine
        wSendEmail = wSendEmail & "Computer Name=" & parmComputerName & vbNewLine
        wSendEmail = wSendEmail & "Computer User=" & parmComputerUser & vbNewLine
        wSendEmail = wSendEmail & "Program Version=" & parmProgramVersion & vbNewLine
        wSendEmail = wSendEmail & "DLL Version=" & parmDLLVersion & vbNewLine
        wSendEmail = wSendEmail & wError

        wReturn = SendEmailFixed(wSendEmail)

        ' After a successful send the caller gets only aErrDesc; after a failed one it gets the
        ' report plus the SendEmailFixed error.
        If Not IsNothing(wReturn) Then
            wReturn2 = wError & vbNewLine & wReturn
        Else
            wReturn2 = aErrDesc
        End If
        Return wReturn2

    End Function
    ''' <summary>
    ''' Builds the report with ProcessException, mails it, then logs the report plus the mail
    ''' result. aMessage ends up holding ex.Message, as set by ProcessException, unless the log
    ''' write fails; then it is replaced by the whole returned text.
    ''' </summary>
    Public Function ProcessExceptionAndLog(ByVal ex As Exception, ByRef aMessage As String, ByVal aPath As String) As String
        Dim wReturn As String
        Dim wReturn2 As String
        Dim wSendEmail As String

        wSendEmail = ProcessException(ex, aMessage)

        wReturn = SendEmailFixed(wSendEmail)

        wReturn2 = wSendEmail & vbNewLine & wReturn

        Dim wError As String = WriteErrorLog(aPath, wReturn2)

        If Not IsNothing(wError) Then
            wReturn2 = wReturn2 & vbNewLine & wError
            aMessage = wReturn2
        End If

        Return wReturn2

    End Function

    ''' <summary>
    ''' Builds a multi-line report in this order: the parm context header, the message and trimmed
    ''' stack trace, the SQL list when ex is a DSException, then one block per inner exception.
    ''' </summary>
    Public Function ProcessException(ByVal ex As Exception, ByRef aMessage As String) As String
        Dim wError As String = Nothing
        Dim iException As Exception
        Dim wDSException As DSException = Nothing
        Dim I As Integer
        Dim wError2 As String

        Try

            'If it is a ds exception object it will give you additional info that you could save to the log.
            If ex.GetType().Name = "DSException" Then
                ' Only the simple type name is compared; on a match the assignment converts ex to
                ' DSException, and in every other case wDSException stays Nothing.
                wDSException = ex
            End If

            wError = "Application=" & parmApplication & vbNewLine
            wError = wError & "Login Id=" & parmUser & vbNewLine
            wError = wError & "Domain=" & parmDomainName & vbNewLine
            wError = wError & "Computer Name=" & parmComputerName & vbNewLine
            wError = wError & "Computer User=" & parmComputerUser & vbNewLine
            wError = wError & "Program Version=" & parmProgramVersion & vbNewLine
            wError = wError & "DLL Version=" & parmDLLVersion & vbNewLine
            wError = wError & ex.Message & vbNewLine
            wError = wError & Trim(ex.StackTrace) & vbNewLine & vbNewLine

            If Not IsNothing(wDSException) Then
                ' Each renvobexSQL entry goes on its own line, in index order.
                For I = 0 To wDSException.renvobexSQL.Length - 1
                    ' The statement at index renvobexWhichSQL is marked with "====> " so the
                    ' failing one stands out.
                    If wDSException.renvobexWhichSQL = I Then
                        wError = wError & "====> " & wDSException.renvobexSQL(I) & vbNewLine
                    Else
                        wError = wError & wDSException.renvobexSQL(I) & vbNewLine
                    End If
                Next
            End If

            wError = wError & vbNewLine & vbNewLine

            iException = ex.InnerException
            ' A chain of n nested exceptions adds n blocks, outermost first, and stops at the
            ' first InnerException that is Nothing.
            Do Until IsNothing(iException)
                wError = wError & " ************* Inner Exception ****************** " & vbNewLine
                wError = wError & iException.Message & vbNewLine
                wError = wError & Trim(iException.StackTrace) & vbNewLine & vbNewLine
                iException = iException.InnerException
            Loop

        Catch ex2 As System.Exception
            ' If building the report throws, a notice of the second error goes in front of the
            ' text built so far, so the partial context is kept.
            wError2 = "Error in ProcessException..." & vbNewLine
            wError2 = wError2 & ex2.Message & vbNewLine
            wError2 = wError2 & Trim(ex2.StackTrace) & vbNewLine
            wError2 = wError2 & "*************** Stack Trace before this error *****************" & vbNewLine
            wError = wError2 & wError
        End Try

        ' This runs after the Try block, so aMessage is set whether or not building the report
        ' failed.
        aMessage = ex.Message

        Return wError

    End Function

    ''' <summary>
    ''' Blocks the calling thread for the combined span, e.g. Sleep(0, 1, 30) waits 90 seconds;
    ''' TimeSpan adds up overflowing parts, so Sleep(0, 0, 90) also waits 90 seconds.
    ''' </summary>
    Public Sub Sleep(ByVal aHr As Integer, ByVal aMin As Integer, ByVal aSec As Integer)
        Dim wTimeSpan As New TimeSpan(aHr, aMin, aSec)
        System.Threading.Thread.Sleep(wTimeSpan)
        'As an extra note, consider using DateTime.Add instead of Systems.Threading.Thread.Sleep in an application using a thread display.
        'When the application is utilizing the Systems.Thread.Sleep method, this causes the thread to appear "Not Responding to the Operating System".
        'This can also possibly cause a timeout. This is, as far as I know, an Operating System limitation.
    End Sub

    Private Sub wTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wTimer.Enabled = False
    End Sub

    Public Function ConvertMinToHours(aMinutes As Integer) As Double
        Dim wMinutes, wHours As Double
        wMinutes = aMinutes
        ' The / operator divides as Double, so fractions are kept: 90 minutes gives 1.5.
        wHours = (aMinutes / 60)
        Return wHours
    End Function

    ''' <summary>
    ''' Formats the time elapsed since aStartTime as hh:mm:ss. For 3725 elapsed seconds, iHour is 1,
    ''' iMin is 62 mod 60 = 2 and iSec is 3725 mod 3600 - 120 = 5, which gives "01:02:05"; 100 hours
    ''' or more print with three or more digits.
    ''' </summary>
    Public Function TimeSinceStart(ByVal aStartTime As DateTime) As String
        Dim t As String
        Dim iHour As Integer = DateDiff(DateInterval.Hour, aStartTime, Now)
        Dim iMin As Integer = DateDiff(DateInterval.Minute, aStartTime, Now) Mod 60
        Dim iSec As Double = DateDiff(DateInterval.Second, aStartTime, Now) Mod 3600 - iMin * 60
        t = Format(iHour, "00") & ":" & Format(iMin, "00") & ":" & Format(iSec, "00")
        Return t
    End Function

    Public Function GetDLLversion(ByVal aVersionString As String) As String
        Dim aString As String
        Dim iStart, iEnd As Integer

        aString = aVersionString
        iStart = InStr(aString, "Version=") + 7
        iEnd = InStr(iStart, aString, ",") - 1
        aString = aString.Substring(iStart, iEnd - iStart)

        Return aString
    End Function

    Public Function IsEmailAddrValid(ByVal email As String) As Boolean
        Dim match As String = "^[-a-zA-Z0-9][-.a-zA-Z0-9]*@[-.a-zA-Z0-9]+(\.[-.a-zA-Z0-9]+)*\.(com|edu|info|gov|int|mil|net|org|biz|name|museum|coop|aero|pro|tv|[a-zA-Z]{2})$"
        Dim regex As Regex = New Regex(match, RegexOptions.IgnorePatternWhitespace)
        Dim valid As Boolean = False

        If String.IsNullOrEmpty(email) Then
            valid = False
        Else
            ' Use Regex's native validation to see if this is a valid email address.
            valid = regex.IsMatch(email)
        End If

        Return valid
    End Function

    ''' <summary>
    ''' A new Enc gets parmIV and parmKey before Encrypt, so the result depends on those fields at
    ''' call time; DecryptData passes the same fields and encryption type to Decrypt.
    ''' </summary>
    Public Function EncryptData(ByVal aData As String) As String
        Dim wEnc As New Enc
        Dim wTemp As String

        wEnc.IVString() = parmIV
        wEnc.KeyString() = parmKey
        wTemp = wEnc.Encrypt(aData, Enc.PDSAEncryptionType.rsaStandard)
        wEnc = Nothing
        Return wTemp
    End Function

    Public Function DecryptData(ByVal aData As String) As String
        Dim wEnc As New Enc
        Dim wTemp As String

        wEnc.IVString() = parmIV
        wEnc.KeyString() = parmKey
        wTemp = wEnc.Decrypt(aData, Enc.PDSAEncryptionType.rsaStandard)
        wEnc = Nothing
        Return wTemp
    End Function
    Public Function GetDataPath() As String
        Dim aCommonPath As String
        Dim aLocalPath As String
        Dim aPath As String

        ' Reading CommonAppDataPath also creates that folder, which the else branch then deletes.
        aCommonPath = Application.CommonAppDataPath
        aLocalPath = Application.StartupPath

        Dim wOSVersion As String = System.Environment.OSVersion.ToString()
        ' OSVersion text begins with the 21 characters "Microsoft Windows NT ", so index 21 is the
        ' first digit of the major version; major version 5 gets the startup folder.
        If wOSVersion.Substring(21, 1) = "5" Then
            Return aLocalPath
        Else
            aPath = aCommonPath
            ' Keeps the part before the last backslash, so "C:\Data\Co\Prod\Sub" becomes
            ' "C:\Data\Co\Prod". Directory.Delete without the recursive flag succeeds only while
            ' the folder is empty.
            aCommonPath = aCommonPath.Substring(0, aCommonPath.Substring(0).LastIndexOf("\"))
            System.IO.Directory.Delete(aPath)
            Return aCommonPath
        End If

    End Function

    ''' <summary>
    ''' Loads the XML at aConfigname and returns the text of the second attribute of the add element
    ''' keyed aKey; aPath is used only for the error log.
    ''' </summary>
    Public Function GetConfigFileElement(ByVal aPath As String, ByVal aConfigname As String, ByVal aKey As String) As String
        Dim wXmlDoc As XmlDocument
        Dim wRoot As XmlNode
        Dim wElement As XmlElement
        Dim wKey As String
        Dim wError As String = Nothing

        Try
            wXmlDoc = New XmlDocument()
            ' With no resolver set, loading fetches no external resources such as DTDs.
            wXmlDoc.XmlResolver = Nothing

            wKey = aKey   'This is the key that we are looking for in the config file.
            wXmlDoc.Load(aConfigname)
            wRoot = wXmlDoc.SelectSingleNode("//appSettings")

            ' Missing data comes back as a string: "AppSettings are missing" when there is no
            ' appSettings element, "ERROR" when no add element has the key.
            If IsNothing(wRoot) Then
                Return "AppSettings are missing"
            End If

            ' Find the required configuration element
            wElement = DirectCast(wRoot.SelectSingleNode(String.Format("//add[@key='{0}']", wKey)), XmlElement)
            If IsNothing(wElement) Then
                Return "ERROR"
            End If
            ' The // path searches every add element in the document, not only those under
            ' appSettings. Item(1) is the second attribute in document order, so it is the value
            ' only in the form <add key="a" value="b"/>. A key that contains an apostrophe breaks
            ' the quoted XPath and ends in the Catch.
            Return wElement.Attributes.Item(1).InnerText
        Catch ex As System.Exception
            ' ProcessExceptionAndLog leaves ex.Message, or the full text if logging failed, in
            ' wError for the message box, and the caller gets Nothing.
            ProcessExceptionAndLog(ex, wError, aPath)
            MessageBox.Show(wError, "")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets the value of the add element keyed aKey, or appends a new one under appSettings, then
    ''' saves over aConfigname. A file without appSettings leaves wRoot as Nothing, and the
    ''' resulting exception ends in the message box.
    ''' </summary>
    Public Sub ModifyConfigFile(ByVal aPath As String, ByVal aConfigname As String, ByVal aKey As String, ByVal aValue As String)
        Dim wXmlDoc As XmlDocument
        Dim wElement As XmlElement
        Dim wRoot As XmlNode
        Dim wError As String = Nothing

        Try
            wXmlDoc = New XmlDocument()
            wXmlDoc.XmlResolver = Nothing
            Dim wConfigname As String = aConfigname

            wXmlDoc.Load(wConfigname)
            wRoot = wXmlDoc.SelectSingleNode("//appSettings")
            ' Find the required configuration element
            wElement = DirectCast(wRoot.SelectSingleNode(String.Format("//add[@key='{0}']", aKey)), XmlElement)
            If Not IsNothing(wElement) Then
                ' Adjust the desired attribute(key/value with what we want for the new value
                wElement.SetAttribute("value", aValue)
            Else
                ' Create a new Element, set the values and append it.
                wElement = wXmlDoc.CreateElement("add")
                wElement.SetAttribute("key", aKey)
                wElement.SetAttribute("value", aValue)
                wRoot.AppendChild(wElement)
            End If
            wXmlDoc.Save(wConfigname)
        Catch ex As System.Exception
            ProcessExceptionAndLog(ex, wError, aPath)
            MessageBox.Show(wError, "")
        End Try
    End Sub
    Public Function EditTextForQuotes(ByVal aOrigText As String) As String
        Dim wNewText As String
        ' Doubles each apostrophe for a single-quoted SQL literal: O'Brien becomes O''Brien.
        wNewText = Replace(aOrigText, "'", "''")
        Return wNewText
    End Function

End Class
