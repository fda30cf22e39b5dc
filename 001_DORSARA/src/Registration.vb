Imports System.Globalization
Imports System.Management

Public Class Registration
    ''' <summary>
    ''' Shared helper for encryption, decryption and logging. CheckForApplicationDeActivatedLocal
    ''' sets its parmIV and parmKey, and they stay set for later users of this instance.
    ''' </summary>
    Dim oFunctions As New Functions
    Dim gMsgCaption As String = "DORSARA"
    ''' <summary>
    ''' The same text is returned through the ByRef message by both CheckForApplicationDeActivated
    ''' and CheckForApplicationDeActivatedLocal when they return False.
    ''' </summary>
    Dim wMessage As String = "This Application has been disabled by Contoso Software, Inc. for some reason. Email support@contoso.example to find out why."

    ''' <summary>
    ''' Registration form shared between methods. DoRegistration assigns it before calling
    ''' RegisterClient, which shows it and reads its parm values, so RegisterClient depends on this
    ''' field already holding a form.
    ''' </summary>
    Dim f As frmRegistrationNew

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Nothing is returned unchanged, and the callers' &amp; concatenation then
    ''' inserts nothing between the quotes.
    ''' </summary>
    Private Shared Function SqlText(ByVal aValue As String) As String
        If aValue Is Nothing Then
            Return Nothing
        End If
        Return aValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Emits a numeric value for an unquoted SQL position. Long.TryParse accepts surrounding blanks
    ''' and a sign, so " 42" gives "42", while "4x" or Nothing gives the literal NULL. In a WHERE
    ''' clause, applId=NULL matches no row.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal aValue As String) As String
        Dim n As Long
        If Long.TryParse(aValue, n) Then
            Return n.ToString(CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Shows the registration form and then writes the entered details to two places: the local
    ''' System table through aConnStrLocal, and the remote Registrations table through aConnStr. The
    ''' local row is flagged registered only if the remote insert reported a row.
    ''' </summary>
    Public Function DoRegistrationWithLocal(ByVal aConnStr As String _
                                   , ByVal aPath As String _
                                   , ByVal aComputerCode As String _
                                   , ByVal aStateDS As DataSet _
                                   , ByVal aApplId As String _
                                   , ByRef aMessage As String _
                                   , Optional ByVal aConnStrLocal As String = Nothing _
                                   ) As String
        Dim oRegistration As New Registration
        Dim success As Boolean = False
        f = New frmRegistrationNew
        f.parmStateDS = aStateDS
        f.ShowDialog()
        If f.parmRegisteredSuccessfully = False Then
            Return 0
        End If
        ' The local client details are written before the remote insert is attempted, so they are
        ' stored even if the remote insert then fails.
        success = UpdateSystemTable_ClientInfo(aConnStrLocal _
                                   , aPath _
                                   , f.parmFirstName _
                                   , f.parmLastName _
                                   , f.parmCity _
                                   , f.parmState _
                                   , f.parmEmail _
                                   )
        success = UpdateRegistrationDB(aConnStr _
                                , aComputerCode _
                                , f.parmFirstName _
                                , f.parmLastName _
                                , f.parmCity _
                                , f.parmState _
                                , f.parmEmail _
                                , aApplId _
                                )
        ' Marking the local System row as registered "Y" with this computer code depends only on
        ' the remote insert's result.
        If success Then
            success = UpdateSystemTable_Registered(aConnStrLocal _
                           , aPath _
                           , "Y" _
                           , aComputerCode _
                           )
        End If
        Return True
    End Function
    ''' <summary>
    ''' Result codes tell the caller what happened, with aMessage holding matching text: 1 means no
    ''' reachable server, 2 means a row already exists for this application and computer code, 3
    ''' means registered, and 4 means the form was cancelled or the insert added no row.
    ''' </summary>
    Public Function DoRegistration(ByVal aConnStr As String _
                                   , ByVal aPath As String _
                                   , ByVal aComputerCode As String _
                                   , ByVal aStateDS As DataSet _
                                   , ByVal aApplId As String _
                                   , ByRef aMessage As String _
                                   , Optional ByVal aConnStrLocal As String = Nothing _
                                   ) As Long
        Dim oRegistration As New Registration
        Dim success As Boolean = False
        f = New frmRegistrationNew
        ' The checks run on a separate Registration instance, but RegisterClient below runs on
        ' this one, whose form field was just assigned.
        If Not oRegistration.CheckForInternetConnection(aConnStr) Then
            aMessage = "No Internet Connection..Try registration when connected to the internet"
            Return 1
        End If
        ' A previous registration stops the flow before the form is shown, so the same computer
        ' code is not inserted twice for one application.
        If oRegistration.CheckPrevReg(aConnStr, aComputerCode, aApplId) Then
            aMessage = "Already Registered"
            Return 2
        End If
        Dim b As Boolean = False
        b = RegisterClient(aConnStr _
                           , aPath _
                           , aComputerCode _
                           , aApplId _
                           , aStateDS _
                           )
        If b Then
            aMessage = "Successfully Registered"
            Return 3
        End If
        aMessage = "Registration Cancelled"
        Return 4
    End Function
    ''' <summary>
    ''' Shows the form held in f and, only if the user completed it, inserts the entered details
    ''' remotely. It returns the insert's success, and False when the form was not completed.
    ''' </summary>
    Public Function RegisterClient(ByVal aConnStr As String _
                            , ByVal aPath As String _
                            , ByVal aComputerCode As String _
                            , ByVal aApplId As String _
                            , ByVal aStateDS As DataSet _
                            ) As String

        Dim msg As String = Nothing

        ' Any exception raised while showing the dialog is discarded, and the form's own success
        ' flag still decides what happens next.
        Try
            f.parmStateDS = aStateDS
            f.ShowDialog()
        Catch ex As Exception

        End Try
        ' Exceptions thrown by UpdateRegistrationDB are not caught here, so they pass up to the
        ' caller.
        If f.parmRegisteredSuccessfully Then
            Dim success As Boolean = False
            success = UpdateRegistrationDB(aConnStr _
                                    , aComputerCode _
                                    , f.parmFirstName _
                                    , f.parmLastName _
                                    , f.parmCity _
                                    , f.parmState _
                                    , f.parmEmail _
                                    , aApplId _
                                    )
            If success Then
                Return True
            Else
                Return False
            End If
        End If
        Return False

    End Function
    ''' <summary>
    ''' Reports whether Registrations already has a row for this application id and computer code. A
    ''' failed query yields False, the same as no row.
    ''' </summary>
    Public Function CheckPrevReg(ByVal aConnStr As String, ByVal aMacAddr As String, ByVal aApplId As String) As Boolean
        Dim ods As DataSet = Nothing
        Dim oSQL As New SQLClass2
        Dim sql As String = "select * from Registrations where applId=" & SqlNumber(aApplId) & " AND computerCode='" & SqlText(aMacAddr) & "'"
        oSQL.wConnStr = aConnStr
        Try
            ods = oSQL.GetDataSet(sql)
        Catch ex As Exception
            Return False
        End Try
        ' VB converts a nonzero row count to True, so one or more matching rows counts as
        ' registered.
        If ods.Tables(0).Rows.Count Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Produces the activation code for a computer by encrypting its computer code with the given
    ''' IV and key. It returns Nothing when the query fails or when the first matching row has no
    ''' DateActivated.
    ''' </summary>
    Public Function CheckForActivationCode(ByVal aConnStr As String, ByVal aComputerCode As String, ByVal aIV As String, ByVal aKey As String, ByVal aApplid As String) As String
        Dim ds As DataSet
        Dim sql As String = "select * from registrations where applId=" & SqlNumber(aApplid) & " AND computerCode='" & SqlText(aComputerCode) & "'"
        Dim oSQL2 As New SQLClass2
        Dim oData As New Functions
        oSQL2.wConnStr = aConnStr
        Try
            ds = oSQL2.GetDataSet(sql)
        Catch ex As Exception
            Return Nothing
        End Try
        ' Only the first returned row is inspected.
        If IsDBNull(ds.Tables(0).Rows(0).Item("DateActivated")) Then         ' when app is approved, an activation code is sent
            Return Nothing
        End If
        Dim data As String
        With oData
            .parmIV = aIV
            .parmKey = aKey
            data = .EncryptData(aComputerCode)
        End With
        Return data
    End Function
    ''' <summary>
    ''' A successful query against the remote Applications table is taken as proof of connectivity.
    ''' The rows returned are ignored, and any exception, including a bad connection string, yields
    ''' False.
    ''' </summary>
    Public Function CheckForInternetConnection(ByVal aConnStr As Object) As Boolean
        Dim sql As String = "select * from Applications where applId=4"
        Dim ds As DataSet = Nothing
        Dim oSQL As New SQLClass2
        Try
            oSQL.wConnStr = aConnStr
            ds = oSQL.GetDataSet(sql)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' True means the first matching row's ComputerCodeActive equals "Active". A failed query also
    ''' returns True, so a connection problem alone never reports the application as deactivated.
    ''' Any other value sets aMessage and returns False.
    ''' </summary>
    Public Function CheckForApplicationDeActivated(ByVal aConnStr As String _
                                                , ByVal aComputerCode As String _
                                                , ByVal aApplId As String _
                                                , ByRef aMessage As String _
                                                ) As Boolean
        Dim ds As DataSet
        Dim sql As String = "select * from registrations where applId=" & SqlNumber(aApplId) & " AND computerCode='" & SqlText(aComputerCode) & "'"
        Dim oSQL2 As New SQLClass2
        Dim oData As New Functions
        oSQL2.wConnStr = aConnStr
        Try
            ds = oSQL2.GetDataSet(sql)
        Catch ex As Exception
            Return True
        End Try
        If ds.Tables(0).Rows(0).Item("ComputerCodeActive") = "Active" Then
            Return True
        End If
        aMessage = wMessage
        Return False
    End Function
    ''' <summary>
    ''' The local counterpart of the check above: aData is decrypted with the given IV and key, and
    ''' only the plaintext "Y" returns True.
    ''' </summary>
    Public Function CheckForApplicationDeActivatedLocal(ByVal aData As String _
                                                        , ByVal aIV As String _
                                                        , ByVal aKey As String _
                                                        , ByRef wMsg As String _
                                                        ) As Boolean
        Dim da As String
        Try
            With oFunctions
                .parmIV = aIV
                .parmKey = aKey
                da = .DecryptData(aData)
            End With
            ' Any other plaintext, or an exception while decrypting, falls through to the message
            ' and a False result.
            If da = "Y" Then
                Return True
            End If
        Catch ex As Exception
            ' do nothing
        End Try
        wMsg = wMessage
        Return False
    End Function
    ''' <summary>
    ''' Inserts one Registrations row. Text values go through SqlText, and aApplId goes through
    ''' SqlNumber, so a non-numeric id is inserted as NULL.
    ''' </summary>
    Public Function UpdateRegistrationDB(ByVal aConnStr As String, ByVal aComputerCode As String _
                                      , ByVal aFirstName As String, ByVal aLastName As String _
                                      , ByVal aCity As String, ByVal aState As String _
                                      , ByVal aEmail As String, ByVal aApplId As String) As Boolean
        Dim nbrRecs As Integer
        Dim sql As String = "insert into Registrations "
        Dim oSQL As New SQLClass2
        oSQL.wConnStr = aConnStr
        sql += "(applId,computerCode,firstName,lastName,city,state,email) "
        sql += "Values("
        sql += "" & SqlNumber(aApplId) & ","
        sql += "'" & SqlText(aComputerCode) & "',"
        sql += "'" & SqlText(aFirstName) & "',"
        sql += "'" & SqlText(aLastName) & "',"
        sql += "'" & SqlText(aCity) & "',"
        sql += "'" & SqlText(aState) & "',"
        sql += "'" & SqlText(aEmail) & "')"
        ' Success is judged only by the affected-row count returned by reference. Exceptions are
        ' not caught, so they propagate to the caller.
        oSQL.ExecuteNonQueryReturnNbrRecords(sql, nbrRecs)
        If nbrRecs = 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Loads the id and code pairs from the state table, sorted by code, for the registration
    ''' form's parmStateDS. It returns Nothing after logging a query exception, or after showing a
    ''' message box when the DataSet has no tables.
    ''' </summary>
    Public Function ReadStatesDS(ByVal aConnStr As String, ByVal aPath As String) As DataSet
        Dim oSQL As New SQLClass
        Dim sql As String = "select id,code from state order by code"
        Dim ds As DataSet = Nothing
        Dim mt As String = Nothing
        oSQL.wConnStr = aConnStr
        Try
            ds = oSQL.GetDataSet(sql)
        Catch ex As Exception
            oFunctions.ProcessExceptionAndLog(ex, mt, aPath)
            Return Nothing
        End Try
        If ds.Tables.Count = 0 Then
            MessageBox.Show("No State Table in Database", gMsgCaption)
            Return Nothing
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Lets a registered user replace the email stored remotely for this application and computer.
    ''' The return value is a status or error text for display, and Nothing means the user cancelled
    ''' the form.
    ''' </summary>
    Public Function ChangeEmailAddress(ByVal aConnStr As String _
                                       , ByVal aComputerCode As String _
                                       , ByVal aPath As String _
                                       , ByVal aApplId As String _
                                       ) As String
        Dim nbr As Integer
        Dim oFrm As frmRegEmail
        Dim wds As DataSet
        Dim oReg As New Registration
        Dim sql As String = "select email from Registrations where "
        Dim oSQL As New SQLClass2
        ' This condition is reused by both the select and the update, so the update targets the
        ' same rows that were read.
        Dim tmp As String = "applId=" & SqlNumber(aApplId) & " AND computerCode='" & SqlText(aComputerCode) & "'"
        Dim message As String = Nothing
        If Not oReg.CheckForInternetConnection(aConnStr) Then
            message = "No Internet Connect at this time...Try again when connected to the Internet."
            Return message
        End If
        sql += tmp
        oSQL.wConnStr = aConnStr
        Try
            wds = oSQL.GetDataSet(sql)
        Catch ex As Exception
            Dim wMsg As String = Nothing
            oFunctions.ProcessExceptionAndLog(ex, wMsg, aPath)
            Return wMsg
        End Try
        If wds.Tables(0).Rows.Count = 0 Then
            message = "You have not Registered yet...Please register and make a donation."
            Return message
        End If
        oFrm = New frmRegEmail
        ' The current address shown in the form comes from the first matching row.
        oFrm.parmOldEmailAddr = CStr(wds.Tables(0).Rows(0).Item("email"))
        oFrm.ShowDialog()
        If oFrm.parmCancel Then
            message = Nothing
            Return message
        End If
        ' An empty new address is rejected before any update is sent.
        If oFrm.parmNewEmailAddr.Length = 0 Then
            message = "New Email Address is missing"
            Return message
        End If
        sql = "update Registrations set email='" & SqlText(oFrm.parmNewEmailAddr) & "' where " & tmp
        Try
            oSQL.ExecuteNonQueryReturnNbrRecords(sql, nbr)
        Catch ex As Exception
            Dim wMsg As String = Nothing
            oFunctions.ProcessExceptionAndLog(ex, wMsg, aPath)
            message = wMsg
            Return message
        End Try
        ' Exactly one updated row counts as success. Zero, or more than one, is logged through
        ' ProcessErrorAndLog and reported as a failure.
        If nbr = 1 Then
            message = "Update successful"
        Else
            message = "Update registration Email Failed for some unknown reason"
            oFunctions.ProcessErrorAndLog(aPath, message)
        End If
        Return message
    End Function
    ''' <summary>
    ''' Writes the client details into the local System table, which these methods treat as a single
    ''' row with id 1. Anything other than exactly one affected row, or an exception, is logged and
    ''' returns False.
    ''' </summary>
    Public Function UpdateSystemTable_ClientInfo(ByVal aConnStr As String _
                                    , ByVal aPath As String _
                                    , ByVal aFirstName As String _
                                    , ByVal aLastName As String _
                                    , ByVal aCity As String _
                                    , ByVal aState As String _
                                    , ByVal aEmailAddr As String _
                                    ) As Boolean
        Dim nbrRecs As Integer
        Dim oSQL As New SQLClass
        Dim msg As String = Nothing
        Dim sql As String = "Update System set "
        sql += "firstName='" & SqlText(aFirstName) & "',"
        sql += "lastName='" & SqlText(aLastName) & "',"
        sql += "city='" & SqlText(aCity) & "',"
        sql += "state='" & SqlText(aState) & "',"
        sql += "emailAddr='" & SqlText(aEmailAddr) & "' "
        sql += " WHERE id=1"
        Try
            oSQL.wConnStr = aConnStr
            oSQL.ExecuteNonQueryReturnNbrRecords(sql, nbrRecs)
            If nbrRecs <> 1 Then
                msg = "System Table CLIENT INFO not updated"
                oFunctions.ProcessErrorAndLog(aPath, msg)
                Return False
            End If
        Catch ex As Exception
            oFunctions.ProcessExceptionAndLog(ex, msg, aPath)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Stores the registered flag and computer code in the same single System row, using the same
    ''' exactly-one-row rule and logging as the client-info update.
    ''' </summary>
    Public Function UpdateSystemTable_Registered(ByVal aConnStr As String _
                                            , ByVal aPath As String _
                                            , ByVal aRegistered As String _
                                            , ByVal aComputerCode As String _
                                            ) As Boolean
        Dim nbrRecs As Integer
        Dim oSQL As New SQLClass
        Dim msg As String = Nothing
        Dim sql As String = "Update System set "
        sql += "registered='" & SqlText(aRegistered) & "',"
        sql += "computerCode='" & SqlText(aComputerCode) & "'"
        sql += " WHERE id=1"
        Try
            oSQL.wConnStr = aConnStr
            oSQL.ExecuteNonQueryReturnNbrRecords(sql, nbrRecs)
            If nbrRecs <> 1 Then
                msg = "System Table REGISTERED not updated"
                oFunctions.ProcessErrorAndLog(aPath, msg)
                Return False
            End If
        Catch ex As Exception
            oFunctions.ProcessExceptionAndLog(ex, msg, aPath)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Sets the active flag in the single System row. It returns False after logging if no row, or
    ''' more than one row, was changed, or if the update throws.
    ''' </summary>
    Public Function UpdateSystemTable_Active(ByVal aConnStr As String _
                                           , ByVal aPath As String _
                                           , ByVal aActive As String _
                                           ) As Boolean
        Dim nbrRecs As Integer
        Dim oSQL As New SQLClass
        Dim msg As String = Nothing
        Dim sql As String = "Update System set "
        sql += "active='" & SqlText(aActive) & "'"
        sql += " WHERE id=1"
        Try
            oSQL.wConnStr = aConnStr
            oSQL.ExecuteNonQueryReturnNbrRecords(sql, nbrRecs)
            If nbrRecs <> 1 Then
                msg = "System Table ACTIVE not updated"
                oFunctions.ProcessErrorAndLog(aPath, msg)
                Return False
            End If
        Catch ex As Exception
            oFunctions.ProcessExceptionAndLog(ex, msg, aPath)
            Return False
        End Try
        Return True
    End Function
End Class
