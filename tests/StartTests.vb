Imports RadioCache3

''' <summary>The program's start and its licence gate, run as a user starts the program.</summary>
<Collection("AppState")>
Public Class StartTests
    Private ReadOnly wApp As New AppDb

    Private Shared Sub RunProgram()
        ' Runs the program's own application object with no arguments; the call returns only when
        ' its main window closes.
        Call New RadioCache3.My.MyApplication().Run(New String() {})
    End Sub

    ''' <summary>
    ''' A step that leaves its form alone while still using its place in the queue, so the next step
    ''' goes to the next form.
    ''' </summary>
    Private Shared Sub Nothing_(ByVal aForm As Form)
    End Sub

    Private Sub ExpireTrial()
        wApp.FirstStart()
        ' Registers, then stores the code that CheckActivationCode makes from yesterday's date.
        ' The tests then treat the trial as expired, as the expiry message below confirms.
        wApp.Local.Execute("update system set activationCode='" & CheckActivationCode(Format(Today.AddDays(-1), "MM/dd/yyyy")) & "'")
    End Sub

    <Fact>
    Public Sub FirstStartRegistersThenRemindsThenOpensTheMainWindow()
        bg = 1
        ' Steps in order: register in frmRegistrationNew, leave frmPurchaseReminder alone, close
        ' frmIncident, close frmRadio. The message box between takes none. frmRadio is added to
        ' Windows because it is not shown as a dialog; closing it ends RunProgram.
        Using wDriver As New FormDriver(AddressOf DorsaraRegistrationTests.Register, AddressOf Nothing_, AddressOf FormDriver.CloseForm, AddressOf FormDriver.CloseForm)
            wDriver.Windows.Add("frmRadio")
            RunProgram()
            Assert.Equal({"frmRegistrationNew", "frmPurchaseReminder", "frmIncident", "MessageBoxForm", "frmRadio"}, wDriver.Shown.ToArray())
        End Using
        Assert.True(VoxTimer().Enabled)
        Assert.Equal("Y", wApp.Local.Scalar("select registered from system"))
        ' Exactly one server registration with applId 4 is expected.
        Assert.Equal(1L, wApp.Server.Scalar("select count(*) from Registrations where applId=4"))
    End Sub

    <Fact>
    Public Sub ExpiredTrialOpensDecisionsWhichRefusesAWrongCode()
        ExpireTrial()
        Dim wContinueShown As Boolean = True
        Using wDriver As New FormDriver(Sub(f)
                                            Dim wDecisions = CType(f, frmDecisions)
                                            ' Activate opens frmActivation as a dialog. The timer
                                            ' keeps ticking in that dialog's loop, so the second
                                            ' step runs inside this click. Request then opens
                                            ' frmPurchaseInfo for the third step.
                                            wDecisions.mnuActivate.PerformClick()
                                            wDecisions.mnuRequest.PerformClick()
                                            wContinueShown = wDecisions.btnContinue.Visible
                                            f.Close()
                                        End Sub,
                                        Sub(f)
                                            Dim wActivation = CType(f, frmActivation)
                                            Assert.Equal(OrgCode, wActivation.ComputerCodeBox.Text)
                                            Assert.True(IsDate(wActivation.InstallDateBox.Text))
                                            wActivation.ActivationCodeBox.Text = "WRONG-CODE"
                                            ' A wrong code raises a message box and must not bring
                                            ' up Continue.
                                            wActivation.ActivateButton.PerformClick()
                                            wActivation.CloseButton.PerformClick()
                                        End Sub, AddressOf FormDriver.CloseForm)
            ' frmDecisions comes up as a window after the expiry message, so it must be listed to
            ' get the first step.
            wDriver.Windows.Add("frmDecisions")
            RunProgram()
            Assert.Equal({"MessageBoxForm", "frmDecisions", "frmActivation", "MessageBoxForm", "frmPurchaseInfo"}, wDriver.Shown.ToArray())
            Assert.Equal("Your trial has expired", wDriver.Messages(0))
        End Using
        Assert.False(wContinueShown)
        Using New FormDriver()
            ' The refused code leaves the licence state unchanged: CheckLicence still returns 4.
            Assert.Equal(4, CheckLicence())
        End Using
    End Sub

    <Fact>
    Public Sub APastTrialDateCodeIsRefused()
        ExpireTrial()
        Dim wKept As Object = wApp.Local.Scalar("select activationCode from system")
        Dim wStillOpen As Boolean = False
        Dim wContinueShown As Boolean = True
        Using wDriver As New FormDriver(Sub(f)
                                            Dim wActivation = CType(f, frmActivation)
                                            ' A code made from a date three days past is refused
                                            ' like a wrong one: the form stays open, the stored
                                            ' code is unchanged and Continue stays hidden.
                                            wActivation.ActivationCodeBox.Text = CheckActivationCode(Format(Today.AddDays(-3), "MM/dd/yyyy"))
                                            wActivation.ActivateButton.PerformClick()
                                            wStillOpen = wActivation.Visible
                                            wActivation.CloseButton.PerformClick()
                                        End Sub)
            ' frmDecisions is shown here as a window not listed in Windows, so the driver skips it
            ' and its only step goes to frmActivation.
            Dim wDecisions As New frmDecisions
            wDecisions.Show()
            wDecisions.mnuActivate.PerformClick()
            wContinueShown = wDecisions.btnContinue.Visible
            wDecisions.Close()
            Assert.Equal({"frmActivation", "MessageBoxForm"}, wDriver.Shown.ToArray())
        End Using
        Assert.True(wStillOpen)
        Assert.False(wContinueShown)
        Assert.Equal(wKept, wApp.Local.Scalar("select activationCode from system"))
        Using New FormDriver()
            Assert.Equal(4, CheckLicence())
        End Using
    End Sub
End Class
