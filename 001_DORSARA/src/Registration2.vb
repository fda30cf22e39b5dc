Imports System.Management
Imports Chilkat


''' <summary>
''' Decides at startup whether the program may run, using a local system row (id=1) and a server
''' Registrations table keyed by application id and computer code. CheckRegistration drives the
''' sequence: it derives a computer code from the first MAC address, collects user details on the
''' first run, and registers with the server if needed. It then copies the server's active status
''' into the local row in encrypted form, and checks the trial end date or activation code held in
''' the activationCode column. The module-level fields are set by CheckRegistration and read later
''' by GetRegistrationInfo and RegisterClient, so those two depend on CheckRegistration having run
''' first. The other public methods are helpers for registration, activation, trial dates, e-mail
''' and data-version checks.
''' </summary>
Public Class Registration2
    ''' <summary>
    ''' Shown by CheckRegistration when CheckActiveLocal reports that the stored active flag is the
    ''' encrypted "N".
    ''' </summary>
    Dim wMessage As String = "This Application has been disabled by Example Software, Inc. for some reason. Email support@vendor.example to find out why."
    Dim wConnStr As String
    Dim wConnStrLocal As String
    Dim wPath As String
    Dim wComputerCode As String
    Dim wApplId As String
    Dim wIV As String
    Dim wKey As String
    ''' <summary>
    ''' Trial length in days, copied from the Integer argument and later placed as text into slot 6
    ''' of the client-info array.
    ''' </summary>
    Dim wTrialDays As Double
    Dim wMsgCaption As String = "RENVOBEX Registration"

    Public Function CheckRegistration(ByVal aConnStr As String,
                                      ByVal aConnStrLocal As String,
                                      ByVal aPath As String,
                                      ByVal aApplId As String,
                                      ByVal aIV As String,
                                      ByVal aKey As String,
                                      ByVal aTrialDays As Integer) As Integer
        ' Local-database helper and server-database helper; each gets its own connection string
        ' before use.
        Dim wSQLc As New DORSARA.SQLClass
        Dim wSQLc2 As New SQLClass2
        Dim wFC As New Functions
        Dim wResponse As String
        ' Seven slots. GetRegistrationInfo fills 0-4 with the user's details, and this method adds
        ' the computer code at 5 and the trial days at 6.
        Dim wClientInfo(6) As String
        Dim wError As String = Nothing
        Dim wSql As String
        Dim wOK As Boolean = False
        Dim wDs As DataSet
        Dim wH As String = Nothing

        ' These fields must be set before GetRegistrationInfo and RegisterClient run, because both
        ' read them instead of taking parameters.
        wConnStr = aConnStr
        wConnStrLocal = aConnStrLocal
        wPath = aPath
        wApplId = aApplId
        wIV = aIV
        wKey = aKey
        wTrialDays = aTrialDays

        ' On success wH holds the MAC address with colons removed. If no adapter is returned, wH
        ' stays Nothing and the call still counts as success.
        wOK = GetMacAddress(wPath, wH)
        If wOK = False Then
            wError = "Problem getting the Computer Code...contact Support"
            wFC.ProcessErrorAndLog(wPath, wError)
            MessageBox.Show(wError, wMsgCaption)
            Return 1
        End If
        wComputerCode = wH

        wSql = "select * from system where id=1"
        wSQLc.wConnStr = aConnStrLocal
        wDs = wSQLc.GetDataSet(wSql)
        ' A local row with no valid installDate marks the first run. This line assumes row id=1
        ' exists, because Rows(0) is read directly.
        If IsDate(wDs.Tables(0).Rows(0)("installDate")) = False Then
            '   this is the first time running...no data
            '       get info to register to the server
            wOK = GetRegistrationInfo(wClientInfo)
            If wOK = False Then Return 1
            wClientInfo(5) = wComputerCode
            ' Stored as text. UpdateSystemTable_ClientInfo adds it to today's date to get the
            ' trial end date, which is then encrypted into activationCode.
            wClientInfo(6) = wTrialDays
            wOK = UpdateSystemTable_ClientInfo(wConnStrLocal, wPath, wClientInfo, wIV, wKey)
            If wOK = False Then Return 2
        End If

        wOK = CheckRegistered(wConnStrLocal, wPath)
        ' The registration result is ignored, so startup goes on even if the server is
        ' unreachable. The registered flag stays "N" and registration is tried again next time.
        If wOK = False Then RegisterClient(wConnStr, wConnStrLocal, wPath, wApplId, wComputerCode)

        wResponse = "Y"
        ' Returns True when the server gives no dataset or no matching row, so only an explicit
        ' non-"Active" value marks the client inactive.
        wOK = CheckActiveOnServer(wConnStr, wPath, wApplId, wComputerCode)
        If wOK = False Then wResponse = "N"
        ' The encrypted Y/N is written to the local row, so the next step decides from local data,
        ' whatever the server returned.
        UpdateSystemTable_Active(wConnStrLocal, wPath, wResponse, wIV, wKey)

        wOK = CheckActiveLocal(wConnStrLocal, wPath, wIV, wKey)
        If wOK = False Then
            MessageBox.Show(wMessage, wMsgCaption)
            Return 1
        End If

        ' Return codes: 1 means failure or disabled, 2 means the local client-info update failed,
        ' 3 means inside the trial, 4 means the trial expired without activation, and 5 means
        ' activated.
        wOK = CheckForTrial(wConnStrLocal, wPath, wIV, wKey)
        If wOK = True Then
            Return 3
        End If

        wOK = CheckForActivation(wConnStrLocal, wPath, wIV, wKey)
        If wOK = False Then

            MessageBox.Show("Your trial has expired", wMsgCaption)
            Return 4
        Else
            Return 5
        End If

    End Function

    ''' <summary>
    ''' Activated means the decrypted activationCode equals the stored computerCode. During a trial
    ''' the column holds an encrypted date, so this returns False.
    ''' </summary>
    Public Function CheckForActivation(ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aIV As String, ByVal aKey As String) As Boolean
        Dim wSQLc As New SQLClass
        Dim wDS As DataSet
        Dim wFC As New Functions

        wFC.parmIV = aIV
        wFC.parmKey = aKey

        wDS = ReadSystemTable(aConnStrLocal, aPath)
        ' A missing system row counts as activated.
        If wDS Is Nothing Then Return True
        If wDS.Tables(0).Rows.Count = 0 Then Return True

        Try
            ' A decryption failure, for example on a value that was never encrypted with this IV
            ' and key, is treated as not activated.
            If wDS.Tables(0).Rows(0)("computerCode") <> wFC.DecryptData(wDS.Tables(0).Rows(0)("activationCode")) Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns True while the decrypted activationCode is a date that is not yet past. An activated
    ''' install stores an encrypted computer code there instead, and that is expected to fail
    ''' IsDate, so the flow moves on to the activation check.
    ''' </summary>
    Public Function CheckForTrial(ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aIV As String, ByVal aKey As String) As Boolean

        Dim wSQLc As New SQLClass
        Dim wDS As DataSet
        Dim wFC As New Functions
        Dim wActivationCode As String
        Dim wToday As Date
        Dim wEndDate As Date
        Dim wDifference As Integer

        wFC.parmIV = aIV
        wFC.parmKey = aKey

        wDS = ReadSystemTable(aConnStrLocal, aPath)
        If wDS Is Nothing Then Return True
        If wDS.Tables(0).Rows.Count = 0 Then Return True

        ' Formatting and converting back removes the time of day, so the difference counts whole
        ' calendar days.
        wToday = Format(Now(), "MM/dd/yyyy")

        Try
            wActivationCode = wFC.DecryptData(wDS.Tables(0).Rows(0)("activationCode"))
        Catch ex As Exception
            Return False
        End Try

        If IsDate(wActivationCode) = True Then
            wEndDate = CDate(wActivationCode)

            ' The end date itself still counts as in trial. An end date of today gives 0, which is
            ' True, and yesterday gives -1, which is False.
            wDifference = DateDiff(DateInterval.Day, wToday, wEndDate)
            If wDifference >= 0 Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Inactive only when the stored value equals EncryptData("N"). The comparison requires
    ''' encryption to give the same text for the same input, IV and key.
    ''' </summary>
    Public Function CheckActiveLocal(ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aIV As String, ByVal aKey As String) As Boolean
        Dim wSQLc As New SQLClass
        Dim wDS As DataSet
        Dim wFC As New Functions

        wFC.parmIV = aIV
        wFC.parmKey = aKey

        wDS = ReadSystemTable(aConnStrLocal, aPath)
        ' No row or no dataset counts as active, so the program is not blocked.
        If wDS Is Nothing Then Return True
        If wDS.Tables(0).Rows.Count = 0 Then Return True

        If wDS.Tables(0).Rows(0)("active") = wFC.EncryptData("N") Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Looks up this computer's registration for the application. Only a row whose
    ''' computerCodeActive is not "Active" gives False.
    ''' </summary>
    Public Function CheckActiveOnServer(ByVal aConnStr As String, ByVal aPath As String, ByVal aApplId As String, ByVal aComputerCode As String) As Boolean

        Dim wDS As DataSet
        Dim wSql As String
        Dim wSQLc As New SQLClass2

        wSQLc.wConnStr = aConnStr
        wSql = "select computerCodeActive from Registrations where applId=" & aApplId & " AND computerCode='" & aComputerCode & "'"

        wDS = wSQLc.GetDataSet(wSql)
        If wDS Is Nothing Then Return True
        If wDS.Tables(0).Rows.Count = 0 Then Return True

        If wDS.Tables(0).Rows(0)("computerCodeActive") <> "Active" Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the server-side array layout (0 applId, 1 computerCode, 2-6 name, city, state, email)
    ''' from the local row. Slots 0 and 1 come from the fields that CheckRegistration sets, not from
    ''' the parameters.
    ''' </summary>
    Public Function RegisterClient(ByVal aConnStr As String, ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aApplId As String, ByVal aComputerCode As String) As Boolean
        Dim wClientInfo(6) As String
        Dim wOK As Boolean = False
        Dim wDS As DataSet

        ' No Nothing check here: a failed read throws on the next lines, before the Try.
        wDS = ReadSystemTable(aConnStrLocal, aPath)

        wClientInfo(0) = wApplId
        wClientInfo(1) = wComputerCode
        wClientInfo(2) = wDS.Tables(0).Rows(0)("firstName")
        wClientInfo(3) = wDS.Tables(0).Rows(0)("lastName")
        wClientInfo(4) = wDS.Tables(0).Rows(0)("city")
        wClientInfo(5) = wDS.Tables(0).Rows(0)("state")
        wClientInfo(6) = wDS.Tables(0).Rows(0)("emailAddr")

        Try
            wOK = InsertRegistration(aConnStr, aPath, wClientInfo)
        Catch ex As Exception
            Return False
        End Try

        ' The local registered flag is set to "Y" only after exactly one server row was inserted,
        ' so a failed insert is retried on a later start.
        If wOK = False Then Return False

        wOK = UpdateSystemTable_Registered(aConnStrLocal, aPath, "Y")
        If wOK = False Then Return False

        Return True
    End Function

    Public Function ReadRegistrationSpecific(ByVal aConnStr As String, ByVal aPath As String, ByVal aApplId As Integer, ByVal aComputerCode As String) As DataSet
        Dim wDS As DataSet
        Dim wSql As String
        Dim wSQLc As New SQLClass2

        wSql = "select * from Registrations where applId=" & aApplId & " AND computerCode='" & aComputerCode & "'"
        wSQLc.wConnStr = aConnStr
        wDS = wSQLc.GetDataSet(wSql)
        Return wDS
    End Function

    ''' <summary>
    ''' Any dataset returned from the Applications table counts as a working connection. A Nothing
    ''' result is read as no connection.
    ''' </summary>
    Public Function CheckForInternet(ByVal aConnStr As String, ByVal aPath As String) As Boolean
        Dim wSql As String
        Dim wSQLc As New SQLClass2
        Dim wDS As DataSet

        wSql = "select * from Applications"
        wSQLc.wConnStr = aConnStr

        wDS = wSQLc.GetDataSet(wSql)

        If wDS Is Nothing Then Return False
        Return True
    End Function

    ''' <summary>
    ''' A missing dataset or a registered value of "N" means not registered. Any other value counts
    ''' as registered.
    ''' </summary>
    Public Function CheckRegistered(ByVal aConnStrLocal As String, ByVal aPath As String) As Boolean

        Dim wDs As DataSet

        wDs = ReadSystemTable(aConnStrLocal, aPath)
        If wDs Is Nothing Then Return False

        If wDs.Tables(0).Rows(0)("registered") = "N" Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Uses the server layout (0 applId, 1 computerCode, 2-6 details). Apostrophes in the text
    ''' fields are doubled so they stay inside the SQL string literals.
    ''' </summary>
    Public Function UpdateRegistration(ByVal aConnStr As String, ByVal aPath As String, ByVal aRegistrationInfo As Array) As Boolean
        Dim wSql As String
        Dim wSqlc As New SQLClass2
        Dim wNbr As Integer

        wSqlc.wConnStr = aConnStr

        wSql = "update Registrations set "
        wSql = wSql & "firstName='" & Replace(aRegistrationInfo(2), "'", "''") & "', "
        wSql = wSql & "lastName='" & Replace(aRegistrationInfo(3), "'", "''") & "', "
        wSql = wSql & "city='" & Replace(aRegistrationInfo(4), "'", "''") & "', "
        wSql = wSql & "state='" & Replace(aRegistrationInfo(5), "'", "''") & "', "
        wSql = wSql & "email='" & Replace(aRegistrationInfo(6), "'", "''") & "' "

        wSql = wSql & " where applid=" & aRegistrationInfo(0) & " AND computerCode='" & aRegistrationInfo(1) & "'"

        wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
        ' Success means exactly one row changed. Zero rows (no match) or several rows both return
        ' False.
        If wNbr <> 1 Then
            Return False
        End If
        Return True
    End Function

    Public Function InsertRegistration(ByVal aConnStr As String, ByVal aPath As String, ByVal aRegistrationInfo As Array) As Boolean
        Dim wSql As String
        Dim wSqlc As New SQLClass2
        Dim wNbr As Integer

        wSqlc.wConnStr = aConnStr

        wSql = "insert into Registrations(applId,computerCode,firstName,lastName,city,state,email) "
        wSql = wSql & "Values("
        ' applId is placed unquoted, so slot 0 must hold a numeric value.
        wSql = wSql & "" & aRegistrationInfo(0) & ", "
        wSql = wSql & "'" & aRegistrationInfo(1) & "', "
        wSql = wSql & "'" & Replace(aRegistrationInfo(2), "'", "''") & "', "
        wSql = wSql & "'" & Replace(aRegistrationInfo(3), "'", "''") & "', "
        wSql = wSql & "'" & Replace(aRegistrationInfo(4), "'", "''") & "', "
        wSql = wSql & "'" & Replace(aRegistrationInfo(5), "'", "''") & "', "
        wSql = wSql & "'" & Replace(aRegistrationInfo(6), "'", "''") & "' "
        wSql = wSql & ") "

        wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
        If wNbr <> 1 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the id=1 row set, or Nothing when the query throws or no table comes back. Exit
    ''' Function leaves the return value at Nothing. Callers check Nothing and then an empty Rows
    ''' collection.
    ''' </summary>
    Public Function ReadSystemTable(ByVal aConnStrLocal As String, ByVal aPath As String) As DataSet

        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wDS As DataSet
        Dim wError As String = Nothing

        Dim wSql As String = "select * from system where id=1"
        wSqlc.wConnStr = aConnStrLocal
        Try
            wDS = wSqlc.GetDataSet(wSql)
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            wSqlc = Nothing
            wFc = Nothing
            wDS = Nothing
            Exit Function
        End Try

        If wDS.Tables.Count = 0 Then
            wError = "No System Table in Database"
            wFc.ProcessErrorAndLog(aPath, wError)
            MessageBox.Show(wError, wMsgCaption)
            wSqlc = Nothing
            wFc = Nothing
            wDS = Nothing
            Exit Function
        End If

        wSqlc = Nothing
        wFc = Nothing
        Return wDS
    End Function

    ''' <summary>
    ''' Uses the wConnStrLocal and wPath fields, so CheckRegistration must set them first. It fills
    ''' only slots 0-4: first name, last name, city, state, email.
    ''' </summary>
    Public Function GetRegistrationInfo(ByRef aClientInfo As Array) As Boolean
        Dim wForm As New frmRegistrationNew
        Dim wDS As DataSet

        ' Without the state list the form is not shown and registration stops.
        wDS = ReadStatesDS(wConnStrLocal, wPath)
        If wDS Is Nothing Then Return False

        wForm.parmStateDS = wDS
        wForm.ShowDialog()

        ' Closing the dialog without completing it ends registration, and the caller then returns
        ' 1.
        If wForm.parmRegisteredSuccessfully = False Then
            MessageBox.Show("You must register...the program will END now.", wMsgCaption)
            Return False
        End If

        aClientInfo(0) = wForm.parmFirstName
        aClientInfo(1) = wForm.parmLastName
        aClientInfo(2) = wForm.parmCity
        aClientInfo(3) = wForm.parmState
        aClientInfo(4) = wForm.parmEmail

        Return True
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, which is the computerCode. It returns Nothing on
    ''' a query failure or a missing table.
    ''' </summary>
    Public Function GetSystemTableComputerCode(ByVal aConnStrLocal As String, ByVal aPath As String) As String
        Dim wDS As DataSet
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wError As String = Nothing
        Dim wRet As String

        Dim wSql As String = "select computerCode from system where id=1"
        wSqlc.wConnStr = aConnStrLocal
        Try
            wDS = wSqlc.GetDataSet(wSql)
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            wSqlc = Nothing
            wFc = Nothing
            Return Nothing
        End Try

        If wDS.Tables.Count = 0 Then
            wError = "No System Table in Database"
            wFc.ProcessErrorAndLog(aPath, wError)
            MessageBox.Show(wError, wMsgCaption)
            wSqlc = Nothing
            wFc = Nothing
            Return Nothing
        End If

        ' Throws if row id=1 is missing, because only the table count is checked.
        wRet = wDS.Tables(0).Rows(0)(0)

        wSqlc = Nothing
        wFc = Nothing
        Return wRet

    End Function

    ''' <summary>
    ''' State id/code pairs sorted by code, passed to the registration form. Failures return Nothing
    ''' and are logged in the same way as ReadSystemTable.
    ''' </summary>
    Public Function ReadStatesDS(ByVal aConnStrLocal As String, ByVal aPath As String) As DataSet
        Dim wDS As DataSet
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wError As String = Nothing

        Dim wSql As String = "select id,code from state order by code"
        wSqlc.wConnStr = aConnStrLocal
        Try
            wDS = wSqlc.GetDataSet(wSql)
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            wSqlc = Nothing
            wFc = Nothing
            wDS = Nothing
            Exit Function
        End Try

        If wDS.Tables.Count = 0 Then
            wError = "No State Table in Database"
            wFc.ProcessErrorAndLog(aPath, wError)
            MessageBox.Show(wError, wMsgCaption)
            wSqlc = Nothing
            wFc = Nothing
            wDS = Nothing
            Exit Function
        End If

        wSqlc = Nothing
        wFc = Nothing
        Return wDS

    End Function

    ''' <summary>
    ''' Expects the local layout: 0-4 user details, 5 computer code, 6 trial days. installDate is
    ''' always set, which marks the first run as done.
    ''' </summary>
    Public Function UpdateSystemTable_ClientInfo(ByVal aConnStr As String, ByVal aPath As String, ByVal aClientInfo As Array, ByVal aIV As String, ByVal aKey As String) As Boolean
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wSql As String
        Dim wNbr As Integer
        Dim wError As String = Nothing
        Dim wActivationCode As String

        wFc.parmIV = aIV
        wFc.parmKey = aKey

        wSql = "Update System set "
        wSql = wSql & "firstName='" & Replace(aClientInfo(0), "'", "''") & "',"
        wSql = wSql & "lastName='" & Replace(aClientInfo(1), "'", "''") & "',"
        wSql = wSql & "city='" & Replace(aClientInfo(2), "'", "''") & "',"
        wSql = wSql & "state='" & Replace(aClientInfo(3), "'", "''") & "',"
        wSql = wSql & "emailAddr='" & Replace(aClientInfo(4), "'", "''") & "',"
        wSql = wSql & "installDate='" & Now() & "'"
        ' The computer code is written only when slot 5 was set.
        If aClientInfo(5) <> Nothing Then
            wSql = wSql & ",computerCode='" & aClientInfo(5) & "'"
        End If
        If aClientInfo(6) <> Nothing Then
            Dim wDate As Date = Now()
            ' The trial end date is today plus the trial days. With 0 days the end date is today,
            ' so CheckForTrial still passes for the rest of the day.
            wDate = DateAdd(DateInterval.Day, aClientInfo(6), wDate)
            ' Stored as encrypted MM/dd/yyyy text, so CheckForTrial and DisplayTrialEndDate
            ' decrypt it and test it with IsDate.
            wActivationCode = wFc.EncryptData(Format(wDate, "MM/dd/yyyy"))
            wSql = wSql & ",activationCode='" & wActivationCode & "'"
        End If

        wSql = wSql & " WHERE id=1"

        Try
            wSqlc.wConnStr = aConnStr
            wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
            ' Exactly one row must change, because the statement targets only id=1.
            If wNbr <> 1 Then
                wError = "System Table CLIENT INFO not updated"
                wFc.ProcessErrorAndLog(aPath, wError)
                MessageBox.Show(wError, wMsgCaption)
                Return False
            End If
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            MessageBox.Show(wError, wMsgCaption)
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Writes the plain registered flag that CheckRegistered tests against "N".
    ''' </summary>
    Public Function UpdateSystemTable_Registered(ByVal aConnStr As String, ByVal aPath As String, ByVal aRegistered As String) As Boolean
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wSql As String
        Dim wNbr As Integer
        Dim wError As String = Nothing

        wSql = "Update System set "
        wSql = wSql & "registered='" & aRegistered & "'"

        wSql = wSql & " WHERE id=1"

        Try
            wSqlc.wConnStr = aConnStr
            wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
            If wNbr <> 1 Then
                wError = "System Table REGISTERED not updated"
                wFc.ProcessErrorAndLog(aPath, wError)
                Return False
            End If
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            Return False
        End Try

        Return True
    End Function

    Public Function UpdateSystemTable_Active(ByVal aConnStr As String, ByVal aPath As String, ByVal aActive As String, ByVal aIv As String, ByVal aKey As String) As Boolean
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wSql As String
        Dim wNbr As Integer
        Dim wError As String = Nothing

        wFc.parmIV = aIv
        wFc.parmKey = aKey

        wSql = "Update System set "
        ' Stored encrypted, so CheckActiveLocal compares it against EncryptData("N") rather than
        ' plain text.
        wSql = wSql & "active='" & wFc.EncryptData(aActive) & "'" 'encrypt active for check later
        wSql = wSql & " WHERE id=1"

        Try
            wSqlc.wConnStr = aConnStr
            wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
            If wNbr <> 1 Then
                wError = "System Table ACTIVE not updated"
                wFc.ProcessErrorAndLog(aPath, wError)
                Return False
            End If
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Writes the code exactly as given. AskForActivationCode passes a value that is already
    ''' encrypted, which CheckForActivation later decrypts.
    ''' </summary>
    Public Function UpdateSystemTable_ActivationCode(ByVal aConnStr As String, ByVal aPath As String, ByVal aIv As String, ByVal aKey As String, ByVal aActivationCode As String) As Boolean
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wSql As String
        Dim wNbr As Integer
        Dim wError As String = Nothing

        wFc.parmIV = aIv
        wFc.parmKey = aKey

        wSql = "Update System set "
        wSql = wSql & "activationCode='" & aActivationCode & "'"
        wSql = wSql & " WHERE id=1"

        Try
            wSqlc.wConnStr = aConnStr
            wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
            If wNbr <> 1 Then
                wError = "System Table ACTIVATION CODE not updated"
                wFc.ProcessErrorAndLog(aPath, wError)
                Return False
            End If
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Uses the first entry from GetMacAddr with colons removed, so "AA:BB:CC" becomes "AABBCC".
    ''' Only an exception returns False. An empty list returns True and leaves aMacAddr untouched.
    ''' </summary>
    Public Function GetMacAddress(ByVal aPath As String, ByRef aMacAddr As String) As Boolean ' This function is used to get the Mac Address of the computer
        Dim wError As String = Nothing
        Dim wMacAddrArray As Array
        Dim wFC As New Functions

        Try
            wMacAddrArray = wFC.GetMacAddr()
        Catch ex As Exception
            wFC.ProcessExceptionAndLog(ex, wError, aPath)
            Return False
        End Try

        If wMacAddrArray.Length > 0 Then
            aMacAddr = wMacAddrArray(0).ToString().Replace(":", "")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the registered e-mail for this application and computer. A query exception, a
    ''' Nothing dataset or a missing row all give Nothing.
    ''' </summary>
    Public Function ReadEmailAddrFromServer(ByVal aConnStr As String, ByVal aPath As String, ByVal aApplId As String, ByVal aComputerCode As String, ByVal aEmailAddr As String) As String
        Dim wSQLc As New SQLClass2
        Dim wSql As String = "select email from Registrations "
        Dim wDS As DataSet

        wSQLc.wConnStr = aConnStr

        wSql = wSql & " where applid=" & aApplId & " AND computerCode='" & aComputerCode & "'"

        Try
            wDS = wSQLc.GetDataSet(wSql)
        Catch ex As Exception
            Return Nothing
        End Try
        If wDS Is Nothing Then Return Nothing
        If wDS.Tables(0).Rows.Count = 0 Then Return Nothing
        Return wDS.Tables(0).Rows(0)("email")

    End Function

    ''' <summary>
    ''' Only the e-mail text has apostrophes doubled. Success requires exactly one matching server
    ''' row to change.
    ''' </summary>
    Public Function UpdateEmailAddrOnServer(ByVal aConnStr As String, _
                                            ByVal aPath As String, _
                                            ByVal aApplId As String, _
                                            ByVal aComputerCode As String, _
                                            ByVal aEmailAddr As String) As Boolean
        Dim wSql As String
        Dim wSqlc As New SQLClass2
        Dim wNbr As Integer

        wSqlc.wConnStr = aConnStr

        wSql = "update Registrations set "
        wSql = wSql & "email='" & Replace(aEmailAddr, "'", "''") & "' "


        wSql = wSql & " where applid=" & aApplId & " AND computerCode='" & aComputerCode & "'"

        wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
        If wNbr <> 1 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Shows the decrypted trial end date only when it parses as a date. After activation the
    ''' column holds a computer code instead, so nothing is shown.
    ''' </summary>
    Public Sub DisplayTrialEndDate(ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aIV As String, ByVal aKey As String)
        Dim wFc As New Functions
        Dim wDs As DataSet
        Dim wEndDateS As String
        Dim wMsg As String

        wFc.parmIV = aIV
        wFc.parmKey = aKey
        wDs = ReadSystemTable(aConnStrLocal, aPath)
        If wDs Is Nothing Then Exit Sub
        If wDs.Tables(0).Rows.Count = 0 Then Exit Sub

        wEndDateS = wFc.DecryptData(wDs.Tables(0).Rows(0)("activationCode"))

        If IsDate(wEndDateS) = True Then
            wMsg = "You trial will end on " & wEndDateS
            MessageBox.Show(wMsg, wMsgCaption)
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Compares the program's data version with the local dataVersion column. A missing row or
    ''' dataset exits with the Boolean default, False, and shows no message.
    ''' </summary>
    Public Function CompareDataVersions(ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aProgramDataVersion As String) As Boolean
        Dim wFc As New Functions
        Dim wDs As DataSet
        Dim wMsg As String

        wDs = ReadSystemTable(aConnStrLocal, aPath)
        If wDs Is Nothing Then
            Exit Function
        End If
        If wDs.Tables(0).Rows.Count = 0 Then
            Exit Function
        End If

        ' The values are compared as text, so the two sides must be formatted the same to match.
        If aProgramDataVersion <> wDs.Tables(0).Rows(0)("dataVersion") Then
            wMsg = "The program data version and the database version do not match." & vbCrLf & vbCrLf
            wMsg = wMsg & "Program  Data Version=" & aProgramDataVersion & vbCrLf
            wMsg = wMsg & "Database Data Version=" & wDs.Tables(0).Rows(0)("dataVersion") & vbCrLf & vbCrLf
            wMsg = wMsg & "You may have a newer or older copy of the program that doesn't match the database." & vbCrLf
            MessageBox.Show(wMsg, wMsgCaption)
            Return False
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' Stores aCode unchanged in activationCode. CheckForTrial decrypts that column, so callers
    ''' must pass a value encrypted with the same IV and key.
    ''' </summary>
    Public Function UpdateTrialDate(ByVal aConnStr As String, ByVal aPath As String, ByVal aCode As String) As Boolean
        Dim wSqlc As New SQLClass
        Dim wFc As New Functions
        Dim wSql As String
        Dim wNbr As Integer
        Dim wError As String = Nothing

        wSql = "Update System set "
        wSql = wSql & "activationCode='" & aCode & "'"

        wSql = wSql & " WHERE id=1"

        Try
            wSqlc.wConnStr = aConnStr
            wSqlc.ExecuteNonQueryReturnNbrRecords(wSql, wNbr)
            If wNbr <> 1 Then
                wError = "System Table Activattion Code not updated"
                wFc.ProcessErrorAndLog(aPath, wError)
                Return False
            End If
        Catch ex As Exception
            wFc.ProcessExceptionAndLog(ex, wError, aPath)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns the stored activationCode still encrypted, or Nothing when the row cannot be read.
    ''' </summary>
    Public Function GetAuthorizationCode(ByVal aConnStrLocal As String, ByVal aPath As String) As String
        Dim wFc As New Functions
        Dim wDs As DataSet

        wDs = ReadSystemTable(aConnStrLocal, aPath)
        If wDs Is Nothing Then Return Nothing
        If wDs.Tables(0).Rows.Count = 0 Then Return Nothing

        Return wDs.Tables(0).Rows(0)("activationCode")
    End Function

    ''' <summary>
    ''' The code entered in the form must equal the encrypted local computer code. It is then saved
    ''' as is, so CheckForActivation decrypts it back to the computer code and finds a match.
    ''' </summary>
    Public Function AskForActivationCode(ByVal aConnStrLocal As String, ByVal aPath As String, ByVal aIV As String, ByVal aKey As String) As Boolean
        Dim wFc As New Functions
        Dim wForm As New frmActivation
        Dim wComputerCode As String
        Dim wOK As Boolean

        wFc.parmIV = aIV
        wFc.parmKey = aKey

        wForm.ShowDialog()
        If wForm.parmCancelled = True Then
            Return False
        End If

        wComputerCode = GetSystemTableComputerCode(aConnStrLocal, aPath)
        wComputerCode = wFc.EncryptData(wComputerCode)
        ' Any mismatch rejects the code without changing the stored trial date.
        If wForm.parmActivationCode <> wComputerCode Then
            Return False
        End If

        wOK = UpdateSystemTable_ActivationCode(aConnStrLocal, aPath, aIV, aKey, wForm.parmActivationCode)
        If wOK = False Then
            Return False
        End If

        Return True

    End Function


End Class
