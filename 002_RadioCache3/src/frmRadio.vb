<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRadio
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents mnuRadioMarkDefective As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRadioMarkRepaired As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMaintOpenBackupDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaintDBName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtDefectiveReason As System.Windows.Forms.TextBox
    Friend WithEvents lblDefectiveReason As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPhonesPrintCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPhonesPrintCombinedWithCell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPhonesPrintPhonesWithCell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGPSPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGPSDisplayNextBattChg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEquipPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaintExportHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGPSBatteryChangeHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportsSearchHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportsRadioCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransferCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransferPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpUpdateEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpPurchaseInfo As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Both data sets stay Nothing until something assigns them. Code that reads them before that
    ''' must check for Nothing.
    ''' </summary>
    Private RadioDataSet As DataSet
    Private _cacheDataSet As DataSet
    ''' <summary>
    ''' ArrayList stores items as Object, so every read needs a cast. An element of the wrong type
    ''' is only caught at that cast, not when it is added.
    ''' </summary>
    Private RadioKeys As New ArrayList
    ''' <summary>The keys of cboClient's items, in item order.</summary>
    Private EnameKeys As New ArrayList
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string methods called on it cannot throw
    ''' before anything assigns it.
    ''' </summary>
    Private SearchKeyword As String = String.Empty

    ''' <summary>
    ''' InitializeComponent creates the controls of frmRadio.designer.vb. Until it returns, each WithEvents
    ''' field is Nothing, so any setup that touches a control must go after the call.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs only when disposing is True, meaning an explicit Dispose call. On the finalizer
        ' path, disposing is False, and other managed objects may already be finalized and must
        ' not be touched. The Nothing check covers a form whose container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Called on both paths, after the owned components are released, so the base Form can free
        ' its own resources even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Asks for the incident to work on; frmIncident sets AppState.incidentId.
    ''' </summary>
    Private Sub ShowIncidentForm() Handles mnu_EditJob.Click
        Dim frm As New frmIncident
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closes the main window; the program ends when its last form is closed.
    ''' </summary>
    Private Sub QuitProgram()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties the error log that ErrorLogger writes in AppFolder.
    ''' </summary>
    Private Sub ClearErrorLog()
        Try
            System.IO.File.WriteAllText(AppFolder & "\ErrorLog.TXT", String.Empty)
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, AppFolder)
            MessageBox.Show(msg, AppName)
        End Try
    End Sub

    ''' <summary>
    ''' Marks this computer unregistered in DORSARA's local table, so the next start registers it
    ''' with the server again. The install date and the trial stay as they are.
    ''' </summary>
    Private Sub ResetRegistration()
        If New Registration2().UpdateSystemTable_Registered(LocalConnStr, AppFolder, "N") Then
            MessageBox.Show("This computer will be registered again at the next start.", AppName)
        End If
    End Sub

    ''' <summary>
    ''' True when DORSARA's local table says this computer is registered.
    ''' </summary>
    Private Function RegistrationOk() As Boolean
        Return New Registration2().CheckRegistered(LocalConnStr, AppFolder)
    End Function

    ''' <summary>
    ''' Opens frmAddRadio in the mode of the menu item chosen: add, delete, edit, view or transfer.
    ''' </summary>
    Private Sub ShowAddRadio(ByVal sender As Object, ByVal e As EventArgs) Handles AddRecordToolStripMenuItem1.Click, DeleteCurrentRecordToolStripMenuItem.Click, RadioItemsOptionToolStripMenuItem.Click, RadioHistoryOptionsToolStripMenuItem.Click, CheckinToolStripMenuItem1.Click
        Dim frm As New frmAddRadio
        If sender Is DeleteCurrentRecordToolStripMenuItem Then frm.parmEditMode = "DELETE"
        If sender Is RadioItemsOptionToolStripMenuItem Then frm.parmEditMode = "EDIT"
        If sender Is RadioHistoryOptionsToolStripMenuItem Then frm.parmEditMode = "VIEW"
        If sender Is CheckinToolStripMenuItem1 Then frm.parmEditMode = "TRANSFER"
        frm.ShowDialog()
    End Sub

    Private Sub ShowEquipList(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_EditGrid.Click
        Dim frm As New frmEquipList
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens frmCell to update the radios of the current radio cache.
    ''' </summary>
    Private Sub ShowCell(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_EditRadio.Click
        Dim frm As New frmCell
        frm.parmUpdateCell = True
        frm.parmRadioCache = txt_Client.Text
        frm.ShowDialog()
    End Sub

    Private Sub ShowPrintRadioTypeSelection(ByVal sender As Object, ByVal e As EventArgs) Handles QuickListReportToolStripMenuItem.Click
        Dim frm As New frmPrintRadioTypeSelection
        frm.ShowDialog()
    End Sub

End Class
