Imports DORSARA

''' <summary>
''' Registration and Registration2 run against two test databases: local.sql holds the machine's
''' system table and server.sql the Registrations table. Any forms they open are answered by
''' FormDriver handlers.
''' </summary>
Public Class DorsaraRegistrationTests
    Private Const IV As String = "test-iv"
    Private Const Key As String = "test-key"
    Private ReadOnly wLocal As New TestDb("local.sql")
    Private ReadOnly wServer As New TestDb("server.sql")
    Private ReadOnly wFc As New Functions With {.parmIV = IV, .parmKey = Key}
    ''' <summary>
    ''' The computer code is the first network address with its colons removed, matching what the
    ''' classes store.
    ''' </summary>
    Private ReadOnly wCode As String = CStr(wFc.GetMacAddr()(0)).Replace(":", "")

    Public Shared Sub Register(ByVal aForm As Form)
        Register(aForm, "Bend")
    End Sub

    ''' <summary>
    ''' Index 5 in cmbState is stored as "OR" locally and on the server, and reported as Oregon with
    ''' id 6 by ShowRegistration. DialogsTests uses this handler too.
    ''' </summary>
    Public Shared Sub Register(ByVal aForm As Form, ByVal aCity As String)
        FormDriver.SetText(aForm, "txtFirstName", "Ann")
        FormDriver.SetText(aForm, "txtLastName", "O'Lee")
        FormDriver.SetText(aForm, "txtCity", aCity)
        FormDriver.Find(Of ComboBox)(aForm, "cmbState").SelectedIndex = 5
        FormDriver.SetText(aForm, "txtEmail", "ann@example.org")
        FormDriver.Click(aForm, "btnRegister")
    End Sub

    Public Shared Sub Cancel(ByVal aForm As Form)
        FormDriver.Click(aForm, "btnCancel")
    End Sub

    Private Function Check() As Integer
        ' Application id "4" and a 30-day trial. The return value is the outcome code that each
        ' test checks.
        Return New Registration2().CheckRegistration(wServer.ConnStr, wLocal.ConnStr, wLocal.Folder, "4", IV, Key, 30)
    End Function

    <Fact>
    Public Sub FirstRunRegistersAndStartsTheTrialWhichLaterRunsFind()
        Using wDriver As New FormDriver(AddressOf Register)
            ' On a first run the only form shown is the new-registration form, and the outcome is
            ' 3.
            Assert.Equal(3, Check())
            Assert.Equal({"frmRegistrationNew"}, wDriver.Shown.ToArray())
        End Using
        Assert.Equal("Y", wLocal.Scalar("select registered from system"))
        Assert.True(IsDate(wLocal.Scalar("select installDate from system")))
        ' The activation code holds the encrypted trial end date, 30 days from today in
        ' MM/dd/yyyy.
        Assert.Equal(Format(Now.AddDays(30), "MM/dd/yyyy"), wFc.DecryptData(CStr(wLocal.Scalar("select activationCode from system"))))
        Assert.Equal("O'Lee|OR|" & wCode, wServer.Scalar("select lastName || '|' || state || '|' || computerCode from Registrations where applId=4"))
        Using wDriver As New FormDriver()
            Assert.Equal(3, Check())
            Assert.Empty(wDriver.Shown)
        End Using
        Assert.Equal(1L, wServer.Scalar("select count(*) from Registrations"))
    End Sub

    <Fact>
    Public Sub AnExpiredTrialIsTold()
        Using New FormDriver(AddressOf Register)
            Check()
        End Using
        ' Storing yesterday's encrypted date ends the trial: the check gives 4 and the expiry
        ' message.
        wLocal.Execute("update system set activationCode='" & wFc.EncryptData(Format(Now.AddDays(-1), "MM/dd/yyyy")) & "'")
        Using wDriver As New FormDriver()
            Assert.Equal(4, Check())
            Assert.Equal({"Your trial has expired"}, wDriver.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AComputerDeactivatedOnTheServerIsStopped()
        Using New FormDriver(AddressOf Register)
            Check()
        End Using
        wServer.Execute("update Registrations set ComputerCodeActive='Inactive'")
        Using wDriver As New FormDriver()
            Assert.Equal(1, Check())
            Assert.StartsWith("This Application has been disabled", wDriver.Messages.Single())
        End Using
        ' Besides returning 1, the check writes an encrypted "N" to the local active column.
        Assert.Equal(wFc.EncryptData("N"), wLocal.Scalar("select active from system"))
    End Sub

    <Fact>
    Public Sub RefusingToRegisterEndsTheFirstRun()
        Using wDriver As New FormDriver(AddressOf Cancel)
            ' Cancelling the registration form gives 1 and leaves installDate unset.
            Assert.Equal(1, Check())
            Assert.Equal({"You must register...the program will END now."}, wDriver.Messages.ToArray())
        End Using
        Assert.IsType(Of DBNull)(wLocal.Scalar("select installDate from system"))
    End Sub

    <Fact>
    Public Sub AWrongActivationCodeIsRefused()
        ' The computer code matches this machine, so the activation prompt is reached directly. A
        ' wrong code and a cancel both give False, and the stored code stays "trial".
        wLocal.Execute("update system set computerCode='" & wCode & "', activationCode='trial'")
        Dim wReg As New Registration2
        Using New FormDriver(Sub(f)
                                 FormDriver.SetText(f, "txtActivationCode", "not-the-code")
                                 FormDriver.Click(f, "btnOK")
                             End Sub, AddressOf Cancel)
            Assert.False(wReg.AskForActivationCode(wLocal.ConnStr, wLocal.Folder, IV, Key))
            Assert.False(wReg.AskForActivationCode(wLocal.ConnStr, wLocal.Folder, IV, Key))
        End Using
        Assert.Equal("trial", wLocal.Scalar("select activationCode from system"))
    End Sub

    <Fact>
    Public Sub DoRegistrationAnswersEachCase()
        Dim wReg As New Registration
        Dim wStates As DataSet = wReg.ReadStatesDS(wLocal.ConnStr, wLocal.Folder)
        Dim wMessage As String = Nothing
        ' An unreachable server database gives 1 with the no-connection message.
        Assert.Equal(1, wReg.DoRegistration("Data Source=/nonexistent/server.db", wLocal.Folder, wCode, wStates, "4", wMessage))
        Assert.StartsWith("No Internet Connection", wMessage)
        Using New FormDriver(AddressOf Cancel, AddressOf Register)
            ' The first handler cancels (4, "Registration Cancelled") and the second registers
            ' (3). The next call, with the row already on the server, gives 2.
            Assert.Equal(4, wReg.DoRegistration(wServer.ConnStr, wLocal.Folder, wCode, wStates, "4", wMessage))
            Assert.Equal("Registration Cancelled", wMessage)
            Assert.Equal(3, wReg.DoRegistration(wServer.ConnStr, wLocal.Folder, wCode, wStates, "4", wMessage))
        End Using
        Assert.Equal(2, wReg.DoRegistration(wServer.ConnStr, wLocal.Folder, wCode, wStates, "4", wMessage))
        Assert.Equal("Already Registered", wMessage)
        Assert.True(wReg.CheckPrevReg(wServer.ConnStr, wCode, "4"))
        ' CheckPrevReg matches on the application id as well, so id 5 finds nothing for the same
        ' computer.
        Assert.False(wReg.CheckPrevReg(wServer.ConnStr, wCode, "5"))
    End Sub

    <Fact>
    Public Sub RegistrationWithLocalFillsBothTables()
        Dim wReg As New Registration
        Using New FormDriver(AddressOf Register)
            wReg.DoRegistrationWithLocal(wServer.ConnStr, wLocal.Folder, wCode, wReg.ReadStatesDS(wLocal.ConnStr, wLocal.Folder), "4", Nothing, wLocal.ConnStr)
        End Using
        Assert.Equal("Ann|OR|Y|" & wCode, wLocal.Scalar("select firstName || '|' || state || '|' || registered || '|' || computerCode from system"))
        Assert.Equal("ann@example.org", wServer.Scalar("select email from Registrations"))
        Dim wMessage As String = Nothing
        ' True means still active. Once the server row is marked Inactive, the result is False and
        ' a message is set.
        Assert.True(wReg.CheckForApplicationDeActivated(wServer.ConnStr, wCode, "4", wMessage))
        wServer.Execute("update Registrations set ComputerCodeActive='Inactive'")
        Assert.False(wReg.CheckForApplicationDeActivated(wServer.ConnStr, wCode, "4", wMessage))
        Assert.StartsWith("This Application has been disabled", wMessage)
        ' Nothing is returned here because the server row carries no activation code.
        Assert.Null(wReg.CheckForActivationCode(wServer.ConnStr, wCode, IV, Key, "4"))
        Assert.True(wReg.UpdateSystemTable_Active(wLocal.ConnStr, wLocal.Folder, "N"))
        ' A value that does not decrypt gives False, while an encrypted "Y" gives True.
        Assert.False(wReg.CheckForApplicationDeActivatedLocal("not encrypted", IV, Key, wMessage))
        Assert.True(wReg.CheckForApplicationDeActivatedLocal(wFc.EncryptData("Y"), IV, Key, wMessage))
    End Sub

    <Fact>
    Public Sub TheEmailAddressIsChangedThroughItsForm()
        Dim wReg As New Registration
        ' Before any server row exists, the change is refused.
        Assert.StartsWith("You have not Registered yet", wReg.ChangeEmailAddress(wServer.ConnStr, wCode, wLocal.Folder, "4"))
        wReg.UpdateRegistrationDB(wServer.ConnStr, wCode, "Ann", "Lee", "Bend", "OR", "ann@example.org", "4")
        ' The three handlers answer three calls in turn: a new address is entered and saved, then
        ' OK is pressed with the new address empty, then the form is cancelled, which gives
        ' Nothing.
        Using New FormDriver(Sub(f)
                                 Assert.Equal("ann@example.org", FormDriver.Find(Of TextBox)(f, "txtOldEmail").Text)
                                 FormDriver.SetText(f, "txtNewEmail", "ann.lee@example.org")
                                 FormDriver.Click(f, "btnOK")
                             End Sub, Sub(f) FormDriver.Click(f, "btnOK"), AddressOf Cancel)
            Assert.Equal("Update successful", wReg.ChangeEmailAddress(wServer.ConnStr, wCode, wLocal.Folder, "4"))
            Assert.Equal("New Email Address is missing", wReg.ChangeEmailAddress(wServer.ConnStr, wCode, wLocal.Folder, "4"))
            Assert.Null(wReg.ChangeEmailAddress(wServer.ConnStr, wCode, wLocal.Folder, "4"))
        End Using
        Assert.Equal("ann.lee@example.org", New Registration2().ReadEmailAddrFromServer(wServer.ConnStr, wLocal.Folder, "4", wCode, Nothing))
        Assert.StartsWith("No Internet Connect", wReg.ChangeEmailAddress("Data Source=/nonexistent/server.db", wCode, wLocal.Folder, "4"))
    End Sub

    <Fact>
    Public Sub ServerAndLocalTableCalls()
        Dim wReg As New Registration2
        ' The fields go in this order: application id, computer code, first name, last name, city,
        ' state, email. Index 4 is the city changed below.
        Dim wInfo() As String = {"4", wCode, "Ann", "Lee", "Bend", "OR", "ann@example.org"}
        Assert.True(wReg.CheckForInternet(wServer.ConnStr, wLocal.Folder))
        Assert.True(wReg.InsertRegistration(wServer.ConnStr, wLocal.Folder, wInfo))
        wInfo(4) = "Salem"
        Assert.True(wReg.UpdateRegistration(wServer.ConnStr, wLocal.Folder, wInfo))
        Assert.Equal("Salem", wReg.ReadRegistrationSpecific(wServer.ConnStr, wLocal.Folder, 4, wCode).Tables(0).Rows(0)("city"))
        Assert.True(wReg.UpdateEmailAddrOnServer(wServer.ConnStr, wLocal.Folder, "4", wCode, "a@example.org"))
        ' No row has computer code "other", so the update reports False.
        Assert.False(wReg.UpdateEmailAddrOnServer(wServer.ConnStr, wLocal.Folder, "4", "other", "a@example.org"))
        Assert.True(wReg.UpdateTrialDate(wLocal.ConnStr, wLocal.Folder, "code-1"))
        ' UpdateTrialDate stores the code as given, and GetAuthorizationCode reads it back
        ' unchanged.
        Assert.Equal("code-1", wReg.GetAuthorizationCode(wLocal.ConnStr, wLocal.Folder))
        Assert.False(wReg.CheckRegistered(wLocal.ConnStr, wLocal.Folder))
        Assert.True(wReg.UpdateSystemTable_Registered(wLocal.ConnStr, wLocal.Folder, "Y"))
        Assert.True(wReg.CheckRegistered(wLocal.ConnStr, wLocal.Folder))
        Assert.True(wReg.CompareDataVersions(wLocal.ConnStr, wLocal.Folder, "1"))
        Using wDriver As New FormDriver()
            ' A data version other than the stored one gives False and shows a message. That
            ' message is Messages(0), which is why the trial-end text is checked at index 1.
            Assert.False(wReg.CompareDataVersions(wLocal.ConnStr, wLocal.Folder, "2"))
            wReg.UpdateTrialDate(wLocal.ConnStr, wLocal.Folder, wFc.EncryptData("01/31/2020"))
            wReg.DisplayTrialEndDate(wLocal.ConnStr, wLocal.Folder, IV, Key)
            Assert.Equal("You trial will end on 01/31/2020", wDriver.Messages(1))
        End Using
        ' An unreachable local database gives Nothing rather than an exception.
        Assert.Null(wReg.ReadSystemTable("Data Source=/nonexistent/local.db", wLocal.Folder))
    End Sub
End Class
