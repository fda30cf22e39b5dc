Imports RadioCache3

''' <summary>The main window's jobs, through its own menus and buttons.</summary>
<Collection("AppState")>
Public Class MainWindowTests
    ''' <summary>
    ''' New databases for each test; the AppState collection keeps tests that share the program's
    ''' globals from running at the same time.
    ''' </summary>
    Private ReadOnly wApp As New AppDb
    Private wMain As frmRadio

    Public Sub New()
        ' Incident 7 is the only incident, so SelectButton in frmIncident can only choose it, and
        ' the tests check for 7.
        wApp.Db.Execute("INSERT INTO Incident (incident_id, incident_name, incident_date) VALUES (7, 'Cedar Fire', '07/14/2026')")
    End Sub

    ''' <summary>Opens the main window as the program does, choosing the incident in frmIncident.</summary>
    Private Function OpenMainWindow() As FormDriver
        ' The driver's only step clicks SelectButton on the first dialog, frmIncident, which the
        ' window opens as it loads. The driver is returned still running. An empty Using block
        ' therefore just opens the window and then stops the timer.
        Dim wDriver As New FormDriver(Sub(f) FormDriver.Click(f, "SelectButton"))
        wMain = New frmRadio
        wMain.Show()
        Return wDriver
    End Function

    <Fact>
    Public Sub OpensAfterAnIncidentIsChosenAndExitCloses()
        ' Reset first, so the check below shows that the choice set the value.
        incidentId = 0
        Using OpenMainWindow()
        End Using
        Assert.Equal(7, incidentId)
        Assert.Equal(1, gi_Menu)
        Assert.True(wMain.Visible)
        wMain.mnu_Exit.PerformClick()
        Assert.True(wMain.IsDisposed)
    End Sub

    <Fact>
    Public Sub CopiedFieldsArePastedBack()
        Using wDriver = OpenMainWindow()
            ' SortModel is cleared so the paste item meets its no-copy case. The message checked
            ' below confirms that case.
            SortModel = Nothing
            wMain.MenuItem2_15.PerformClick()
            ' Lets pending messages run before Messages is read.
            Application.DoEvents()
            Assert.Equal("Make a copy first using <Save a copy>", wDriver.Messages.Last())
        End Using
        ' Eight boxes paired by index with eight distinct values, so a box that got another box's
        ' text would fail the comparison.
        Dim wBoxes = {wMain.Address2TextBox, wMain.PostalCodeTextBox, wMain.StateProvinceTextBox, wMain.txt_phone4, wMain.txt_MailCode, wMain.txt_phone3, wMain.txt_phone2, wMain.txt_phone1}
        Dim wTyped = {"Relay Hill", "HT1250", "SN-4471", "B", "12.5", "555-0101", "97701", "spare batteries"}
        For i = 0 To wBoxes.Length - 1
            wBoxes(i).Text = wTyped(i)
        Next
        ' Copy, blank every box, then paste: each box must get back exactly what was typed into
        ' it.
        wMain.MenuItem2_14.PerformClick()
        For Each wBox In wBoxes
            wBox.Text = ""
        Next
        wMain.MenuItem2_15.PerformClick()
        Assert.Equal(wTyped, wBoxes.Select(Function(b) b.Text).ToArray())
        wMain.Close()
    End Sub

    <Fact>
    Public Sub MenusOpenTheirForms()
        ' One history row, so the grid read in frmSearchHistory must show exactly one.
        wApp.Db.Execute("INSERT INTO RADIO_HST (RADIO_NBR, RADIO_CACHE, TRANSFER_TO_CACHE, TRANSFER_DT) VALUES ('12', 'CACHE1', 'CACHE2', '07/15/2026')")
        Dim wHistoryRows As Integer
        Using OpenMainWindow()
        End Using
        ' The steps go in order to frmPurchaseInfo, frmSearchHistory and frmRadioSummary. Message
        ' boxes take no step, so the two in Shown use up none of the three.
        Using wDriver As New FormDriver(AddressOf FormDriver.CloseForm,
                                        Sub(f)
                                            wHistoryRows = FormDriver.Find(Of DataGridView)(f, "HistoryGrid").RowCount
                                            f.Close()
                                        End Sub, AddressOf FormDriver.CloseForm)
            wMain.MenuItem9_3.PerformClick()
            wMain.MenuItem8_3.PerformClick()
            wMain.MenuItem8_4.PerformClick()
            wMain.MenuItem9_5.PerformClick()
            ' The last message, from the last item clicked, must contain AppVersion.
            Assert.Equal({"frmPurchaseInfo", "frmSearchHistory", "MessageBoxForm", "frmRadioSummary", "MessageBoxForm"}, wDriver.Shown.ToArray())
            Assert.Contains(AppVersion, wDriver.Messages.Last())
        End Using
        Assert.Equal(1, wHistoryRows)
        ' These menus are also expected to leave an entry naming FillDataSetFromQueries in the
        ' error log.
        Assert.Contains("FillDataSetFromQueries", wApp.ErrorLog)
        wMain.Close()
    End Sub

    <Fact>
    Public Sub RegistrationIsUpdatedFromTheMenu()
        wApp.FirstStart()
        ' The trial's stored install date and activation code are kept so that the check after the
        ' update shows it leaves them alone.
        Dim wTrial As Object = wApp.Local.Scalar("select installDate || activationCode from system")
        Using OpenMainWindow()
        End Using
        ' The step registers again with the city Salem. The local system row must end as Salem,
        ' Oregon, and the joined server cities must be exactly Salem.
        Using wDriver As New FormDriver(Sub(f) DorsaraRegistrationTests.Register(f, "Salem"))
            ' frmRegistration only opens frmRegistrationNew, so it is ignored and the step reaches
            ' the form the user fills in.
            wDriver.Ignore.Add("frmRegistration")
            wMain.MenuItem9_1.PerformClick()
            Assert.Equal({"frmRegistrationNew", "MessageBoxForm"}, wDriver.Shown.ToArray())
            Assert.Equal("Registration saved.", wDriver.Messages.Single())
        End Using
        Assert.Equal("Salem|Oregon", wApp.Local.Scalar("select city || '|' || state from system"))
        Assert.Equal("Salem", wApp.Server.Scalar("select group_concat(city) from Registrations"))
        Assert.Equal(wTrial, wApp.Local.Scalar("select installDate || activationCode from system"))
        wMain.Close()
    End Sub

    <Fact>
    Public Sub ClearLogEmptiesTheErrorLog()
        Using OpenMainWindow()
        End Using
        ' Opening the window writes to the log, so the log is non-empty before clearing. ErrorLog
        ' returns "" both for an empty file and for a missing one.
        Assert.NotEqual("", wApp.ErrorLog)
        wMain.MenuItem7_1.PerformClick()
        Assert.Equal("", wApp.ErrorLog)
        wMain.Close()
    End Sub

    <Fact>
    Public Sub ResetLicenceRegistersAgainAtTheNextStartKeepingTheTrial()
        wApp.FirstStart()
        Dim wTrial As Object = wApp.Local.Scalar("select installDate || activationCode from system")
        Using OpenMainWindow()
        End Using
        ' A driver with no steps only records and closes message boxes.
        Using wDriver As New FormDriver()
            wMain.MenuItem9_11.PerformClick()
            Assert.Equal("This computer will be registered again at the next start.", wDriver.Messages.Single())
        End Using
        wMain.Close()
        Assert.Equal("N", wApp.Local.Scalar("select registered from system"))
        Using wDriver As New FormDriver()
            ' After the reset, CheckLicence returns 3 and shows no form. It registers again
            ' silently: registered goes back to Y, the server gains a second row, and the trial
            ' fields stay the same.
            Assert.Equal(3, CheckLicence())
            Assert.Empty(wDriver.Shown)
        End Using
        Assert.Equal("Y", wApp.Local.Scalar("select registered from system"))
        Assert.Equal(2L, wApp.Server.Scalar("select count(*) from Registrations"))
        Assert.Equal(wTrial, wApp.Local.Scalar("select installDate || activationCode from system"))
    End Sub

    <Fact>
    Public Sub OpenDatabaseReopensTheMainWindowOnTheChosenFile()
        ' A second database whose only incident is 9, so choosing in the reopened window must give
        ' 9.
        Dim wOther As New TestDb("RadioCache3.sql")
        wOther.Execute("INSERT INTO Incident (incident_id, incident_name) VALUES (9, 'Other Fire')")
        Using OpenMainWindow()
        End Using
        Dim wReopened As frmRadio = Nothing
        Using wDriver As New FormDriver(Sub(f)
                                            ' The same path with ".missing" added does not exist,
                                            ' which must raise the first message; the form stays
                                            ' open for the second try with the real file.
                                            FormDriver.SetText(f, "FileTextBox", wOther.File & ".missing")
                                            FormDriver.Click(f, "OpenButton")
                                            FormDriver.SetText(f, "FileTextBox", wOther.File)
                                            FormDriver.Click(f, "OpenButton")
                                        End Sub, Sub(f) FormDriver.Click(f, "SelectButton"))
            ' frmOpenDB is shown as a window, not a dialog, so it is listed here to get the first
            ' step. The second step chooses the incident in the new main window.
            wDriver.Windows.Add("frmOpenDB")
            wMain.MenuItem7_3.PerformClick()
            ' Pumps messages until a second visible frmRadio appears; this wait has no time limit.
            Do Until Application.OpenForms.OfType(Of frmRadio)().Any(Function(m) m IsNot wMain AndAlso m.Visible)
                Application.DoEvents()
            Loop
            wReopened = Application.OpenForms.OfType(Of frmRadio)().Last()
            Assert.Equal("The file does not exist.", wDriver.Messages.First())
        End Using
        ' The old window must be disposed, DataSource must point at the chosen file, and the
        ' incident must be the other file's 9.
        Assert.True(wMain.IsDisposed)
        Assert.Equal(wOther.File, DataSource)
        Assert.Equal(9, incidentId)
        wReopened.Close()
    End Sub
End Class
