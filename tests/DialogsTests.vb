Imports RadioCache3

''' <summary>The dialogs opened from the main window, through its menus.</summary>
<Collection("AppState")>
Public Class DialogsTests
    ''' <summary>
    ''' Each test gets a fresh database and a fresh main window, and each test ends by closing that
    ''' window.
    ''' </summary>
    Private ReadOnly wApp As New AppDb
    Private ReadOnly wMain As New frmRadio

    Public Sub New()
        ' Any form opened while the main window is shown is handed to FormDriver.CloseForm, so the
        ' constructor does not wait on it.
        Using New FormDriver(AddressOf FormDriver.CloseForm)
            wMain.Show()
        End Using
    End Sub

    Private Shared Sub FillIncident(ByVal aForm As Form, ByVal aName As String, ByVal aDate As String)
        Dim wEdit = CType(aForm, frmIncidentEdit)
        wEdit.IncidentName.Text = aName
        wEdit.IncidentDate.Text = aDate
        wEdit.IncidentLocation.Text = "Bend"
        wEdit.AddButton.PerformClick()
    End Sub

    <Fact>
    Public Sub AnIncidentAddedBecomesTheCurrentOne()
        Dim wRows As Integer
        Using wDriver As New FormDriver(Sub(f)
                                            FillIncident(f, "", "07/14/2026")
                                            FillIncident(f, "Cedar Fire", "not a date")
                                            FillIncident(f, "Cedar Fire", "07/14/2026")
                                        End Sub)
            Dim wIncident As New frmIncident
            wIncident.Show()
            wIncident.AddButton.PerformClick()
            Application.DoEvents()
            ' The row count is read before Select closes the list, so the single row is the
            ' incident just added.
            wRows = wIncident.IncidentGrid.RowCount
            wIncident.SelectButton.PerformClick()
            Assert.Equal({"Incident Name cannot be blank", "Invalid Date", "Record added"}, wDriver.Messages.ToArray())
        End Using
        Assert.Equal(1, wRows)
        ' After Select, the global incidentId holds the new incident's id as stored in the
        ' Incident table.
        Assert.Equal(CInt(wApp.Db.Scalar("select incident_id from Incident where incident_name='Cedar Fire'")), incidentId)
        wMain.Close()
    End Sub

    <Fact>
    Public Sub EditJobOptionsOpensTheIncidentListAndCancelKeepsTheIncident()
        ' Closing the list without a choice must leave this preset id and a gi_Menu of 0.
        incidentId = 4
        Using wDriver As New FormDriver(AddressOf FormDriver.CloseForm)
            wMain.mnu_EditJob.PerformClick()
            Assert.Equal({"frmIncident"}, wDriver.Shown.ToArray())
        End Using
        Assert.Equal(0, gi_Menu)
        Assert.Equal(4, incidentId)
        wMain.Close()
    End Sub

    <Theory>
    <InlineData("Yes", 0L, "record deleted")>
    <InlineData("No", 1L, "Call records exist, incident can not be deleted")>
    Public Sub DeleteRemovesTheIncidentWithItsLogOnlyOnYes(ByVal aAnswer As String, ByVal aLeft As Long, ByVal aLastMessage As String)
        ' Incident 5 is given one log row and one message row. Both counts below cover whole
        ' tables, so they expect Incident and incident_message to hold nothing else.
        wApp.Db.Execute("INSERT INTO Incident VALUES (5, 'Cedar Fire', '07/14/2026', 'Bend', ''); INSERT INTO incident_log VALUES (50, 5); INSERT INTO incident_message VALUES (50)")
        ' Answer is the reply the driver gives to the confirmation. Yes removes the incident and
        ' its message (counts 0). No keeps both (counts 1) and ends with the call-records message.
        Using wDriver As New FormDriver(Sub(f)
                                            ' Its load statement is hidden, so the id is set where that load puts it.
                                            CType(f, frmIncidentEdit).IncidentId.Text = "5"
                                            CType(f, frmIncidentEdit).DeleteButton.PerformClick()
                                        End Sub) With {.Answer = aAnswer}
            Dim wIncident As New frmIncident
            wIncident.Show()
            wIncident.EditButton.PerformClick()
            Assert.Equal(aLastMessage, wDriver.Messages.Last())
            wIncident.Close()
        End Using
        Assert.Equal(aLeft, wApp.Db.Scalar("SELECT count(*) FROM Incident"))
        Assert.Equal(aLeft, wApp.Db.Scalar("SELECT count(*) FROM incident_message"))
        wMain.Close()
    End Sub

    <Theory>
    <InlineData("AddRecordToolStripMenuItem1", "Add/Edit/View Radio", "Motorola Radio# is required.")>
    <InlineData("DeleteCurrentRecordToolStripMenuItem", "Delete Radio", "Motorola Radio# is required.")>
    <InlineData("RadioItemsOptionToolStripMenuItem", "Edit Radio", "No radio model selected.")>
    <InlineData("RadioHistoryOptionsToolStripMenuItem", "View Radio", "No radio model selected.")>
    <InlineData("CheckinToolStripMenuItem1", "Transfer Radio", "Enter the new Radio Cache# for the transfer.")>
    Public Sub AddRadioOpensInTheModeOfItsMenuAndRefusesWhatIsMissing(ByVal aMenu As String, ByVal aTitle As String, ByVal aRefusal As String)
        Dim wTitle As String = Nothing
        ' The first OK, with no model chosen, must give the model refusal. The second OK, once a
        ' model is set, gives the refusal that depends on the mode the menu opened the form in.
        Using wDriver As New FormDriver(Sub(f)
                                            Dim wAdd = CType(f, frmAddRadio)
                                            wTitle = wAdd.Text
                                            wAdd.btnOK.PerformClick()
                                            wAdd.cmbRadioType.Text = "Handheld VHF"
                                            wAdd.btnOK.PerformClick()
                                            wAdd.Close()
                                        End Sub)
            ' The menu item is read as a non-public instance property by its name from InlineData,
            ' because the designer's WithEvents fields are exposed to VB code as properties.
            CType(wMain.GetType().GetProperty(aMenu, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(wMain), ToolStripMenuItem).PerformClick()
            ' Only short messages ending in a full stop are compared, which leaves out any other
            ' text the driver captured.
            Assert.Equal({"Radio model is required.", aRefusal}, wDriver.Messages.Where(Function(m) m.EndsWith(".") AndAlso m.Length < 60).ToArray())
        End Using
        ' The caption was captured when the form opened, and it names the mode chosen by the menu.
        Assert.Equal(aTitle, wTitle)
        wMain.Close()
    End Sub

    <Fact>
    Public Sub QuickListGivesTheTickedRadioTypes()
        Dim wListed As New List(Of String)
        Using New FormDriver(Sub(f)
                                 Dim wPrint = CType(f, frmPrintRadioTypeSelection)
                                 For Each wRow As DataGridViewRow In wPrint.DgRadioType.Rows
                                     ' Rows whose name cell is Nothing, such as the grid's new-row
                                     ' line, are skipped.
                                     If wRow.Cells(3).Value Is Nothing Then Continue For
                                     wListed.Add(CStr(wRow.Cells(3).Value))
                                     ' Cell 2 holds the radio type id and cell 0 the tick box, so
                                     ' types 3 and 7 are ticked.
                                     If {3, 7}.Contains(CInt(wRow.Cells(2).Value)) Then wRow.Cells(0).Value = True
                                 Next
                                 wPrint.BtnPrint.PerformClick()
                             End Sub,
                             Sub(f) CType(f, frmPrintRadioTypeSelection).BtnPrint.PerformClick())
            wMain.QuickListReportToolStripMenuItem.PerformClick()
            ' The ticked ids come back as a parenthesised list, "(3,7)". The second open uses the
            ' second handler, which prints with nothing ticked and gives Nothing.
            Assert.Equal("(3,7)", SelectedRadioTypes)
            wMain.QuickListReportToolStripMenuItem.PerformClick()
            Assert.Null(SelectedRadioTypes)
        End Using
        ' Only the first handler records names, so this is the grid order of the four radio types
        ' from one open.
        Assert.Equal({"Base Station", "Handheld UHF", "Handheld VHF", "Mobile VHF"}, wListed.ToArray())
        wMain.Close()
    End Sub

    <Fact>
    Public Sub EquipmentAndCellListsOpenForTheCurrentIncidentOrCache()
        Using wDriver As New FormDriver(AddressOf FormDriver.CloseForm, AddressOf FormDriver.CloseForm)
            wMain.mnu_EditGrid.PerformClick()
            wMain.mnu_EditRadio.PerformClick()
            Assert.Equal({"MessageBoxForm", "frmEquipList", "MessageBoxForm", "frmCell"}, wDriver.Shown.ToArray())
        End Using
        Assert.Contains("getEquip", wApp.ErrorLog)
        Assert.Contains("LoadMsg", wApp.ErrorLog)
        wMain.Close()
    End Sub

    <Fact>
    Public Sub AFailedEquipmentUpdateLeavesTheListOpen()
        Dim wClosings As Integer, wOpenAfterUpdate As Boolean
        Using wDriver As New FormDriver(Sub(f)
                                            AddHandler f.FormClosing, Sub() wClosings += 1
                                            FormDriver.Click(f, "btnUpdate")
                                            ' True only if clicking btnUpdate did not close the
                                            ' list. The explicit Close then lets the test go on.
                                            wOpenAfterUpdate = wClosings = 0
                                            f.Close()
                                        End Sub)
            wMain.mnu_EditGrid.PerformClick()
            ' The third message box is the one the failed update shows while the list stays open.
            Assert.Equal({"MessageBoxForm", "frmEquipList", "MessageBoxForm"}, wDriver.Shown.ToArray())
        End Using
        Assert.True(wOpenAfterUpdate)
        wMain.Close()
    End Sub

    <Fact>
    Public Sub RegistrationWorkflowGivesTheDetailsAndTheStateId()
        Dim wFirst As String = Nothing, wLast As String = Nothing, wCity As String = Nothing, wState As String = Nothing, wEmail As String = Nothing
        Dim wStateId As Integer
        Using New FormDriver(AddressOf DorsaraRegistrationTests.Register, AddressOf DorsaraRegistrationTests.Cancel)
            ' The first call is answered by Register and returns True. The second is cancelled and
            ' returns False, and the ByRef values checked below still hold the registered details.
            Assert.True(ShowRegistration(wFirst, wLast, wCity, wStateId, wState, wEmail))
            Assert.False(ShowRegistration(wFirst, wLast, wCity, wStateId, wState, wEmail))
        End Using
        Assert.Equal("Ann|O'Lee|Bend|Oregon|ann@example.org", String.Join("|", wFirst, wLast, wCity, wState, wEmail))
        ' The combo index 5 that Register picks comes back as state Oregon with id 6.
        Assert.Equal(6, wStateId)
        wMain.Close()
    End Sub
End Class
