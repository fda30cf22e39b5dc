Namespace My

    ''' <summary>
    ''' The start. DORSARA's licence gate (AppState.CheckLicence) decides what opens: activated (5)
    ''' opens the main window; the trial (3) shows the purchase reminder first and keeps reminding;
    ''' the trial over (4) opens frmDecisions, whose Continue appears only after activation; 1 or 2
    ''' end the program. The program ends when its last form closes, as frmDecisions closes itself
    ''' after showing the main window.
    ''' </summary>
    Partial Friend Class MyApplication
        Private wLicence As Integer

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Function OnStartup(ByVal eventArgs As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            wLicence = CheckLicence()
            Return wLicence >= 3
        End Function

        Protected Overrides Sub OnCreateMainForm()
            Select Case wLicence
                Case 4
                    Me.MainForm = New frmDecisions
                Case 3
                    Call New frmPurchaseReminder().ShowDialog()
                    VoxTimer().Enabled = True
                    Me.MainForm = New frmRadio
                Case Else
                    Me.MainForm = New frmRadio
            End Select
        End Sub
    End Class
End Namespace
