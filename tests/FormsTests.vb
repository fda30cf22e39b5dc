Imports RadioCache3

''' <summary>RadioCache3's forms and reports can be made and shown.</summary>
<Collection("AppState")>
Public Class FormsTests
    ''' <summary>
    ''' Each test gets new databases and the program's globals pointed at them; the AppState
    ''' collection keeps it from running alongside the other classes that share those globals.
    ''' </summary>
    Private ReadOnly wApp As New AppDb

    <Theory>
    <InlineData(GetType(IncidentReport))>
    <InlineData(GetType(IncidentReport2))>
    <InlineData(GetType(IncidentReport5))>
    <InlineData(GetType(IncidentReport7))>
    <InlineData(GetType(IncidentReport8))>
    Public Sub ReportLaysOutItsSections(ByVal aReport As Type)
        ' Activator calls the parameterless constructor, so each report listed must have one.
        Dim wReport = CType(Activator.CreateInstance(aReport), Telerik.Reporting.Report)
        Dim wSections = wReport.Items.OfType(Of Telerik.Reporting.SectionBase)().ToList()
        Assert.Contains(wSections, Function(s) TypeOf s Is Telerik.Reporting.DetailSection)
        Assert.Contains(wSections, Function(s) TypeOf s Is Telerik.Reporting.PageHeaderSection)
        ' Every section must hold at least one item, and every item in any section must have a
        ' non-empty Name.
        Assert.All(wSections, Sub(s) Assert.NotEmpty(s.Items))
        Assert.All(wSections.SelectMany(Function(s) s.Items), Sub(i) Assert.False(String.IsNullOrEmpty(i.Name)))
        Assert.True(wReport.Width.Value > 7)
    End Sub

    <Fact>
    Public Sub EveryDialogOpensAndCloses()
        ' The licence gate runs first, so the dialogs below open on a computer already registered.
        wApp.FirstStart()
        For Each wForm As Form In New Form() {New frmActivation, New frmDecisions, New frmPurchaseInfo, New frmPurchaseReminder, New frmAddRadio, New frmCell, New frmEquipList, New frmGPSEdit, New frmIncidentEdit With {.parmEditMode = "Add"}, New frmPrintRadioTypeSelection, New frmRadioSummary, New frmIncident, New frmSearchHistory, New frmOpenDB}
            ' A new driver for each dialog: its single step closes the first dialog it meets. The
            ' last name in Shown must be the dialog itself, so no message box may follow the
            ' close.
            Using wDriver As New FormDriver(Sub(f) f.Close())
                wForm.ShowDialog()
                Assert.Equal(wForm.GetType().Name, wDriver.Shown.Last())
            End Using
        Next
        ' frmRegistration is ignored, so the Cancel step goes to the frmRegistrationNew it opens.
        ' Shown must hold only that form, so cancelling must raise no message box.
        Using wDriver As New FormDriver(AddressOf DorsaraRegistrationTests.Cancel)
            wDriver.Ignore.Add("frmRegistration")
            Call New frmRegistration().ShowDialog()
            Assert.Equal({"frmRegistrationNew"}, wDriver.Shown.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithItsMenusAndNavigatorImages()
        Dim wMain As New frmRadio
        Using wDriver As New FormDriver(Sub(f) f.Close())
            wMain.Show()
            ' Pumps any pending messages before Shown is read. Closing frmIncident without a
            ' choice is expected to bring up one message box and put a HandleFormLoad entry in the
            ' error log.
            Application.DoEvents()
            Assert.Equal({"frmIncident", "MessageBoxForm"}, wDriver.Shown.ToArray())
            Assert.Contains("HandleFormLoad", wApp.ErrorLog)
        End Using
        ' The window must still be built after that failed load: ten top-level menu items and
        ' 16-pixel-wide images on the six navigator buttons.
        Assert.Equal(10, wMain.MenuStrip1.Items.Count)
        Assert.Equal("Exit", wMain.mnu_Exit.Text)
        Assert.All({wMain.BindingNavigatorMoveFirstItem, wMain.BindingNavigatorMovePreviousItem, wMain.BindingNavigatorMoveNextItem, wMain.BindingNavigatorMoveLastItem, wMain.BindingNavigatorAddNewItem, wMain.BindingNavigatorDeleteItem}, Sub(b) Assert.Equal(16, b.Image.Width))
        Assert.NotNull(wMain.Icon)
        wMain.Close()
    End Sub
End Class
