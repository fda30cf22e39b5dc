''' <summary>
''' Continue starts hidden and is the only way on to the main window, frmRadio.
''' </summary>
Public Class frmDecisions

    Private Sub frmDecisions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' End stops the process at once, so no other form gets a closing event and no later code in
    ''' this handler runs.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        End
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the purchase form closes, so this handler finishes only after the
    ''' user is done there.
    ''' </summary>
    Private Sub mnuRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRequest.Click

        Dim clsPurchase As frmPurchaseInfo
        clsPurchase = New frmPurchaseInfo

        clsPurchase.ShowDialog()
        clsPurchase = Nothing

    End Sub

    Private Sub mnuActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActivate.Click

        Dim clsRegister As frmActivation
        clsRegister = New frmActivation

        clsRegister.ShowDialog()
        clsRegister = Nothing



        ' The check runs only after the activation dialog has closed. When Encrypt_Str_1 is true,
        ' Continue is revealed only if Check_Valid_1 returns False; otherwise it is revealed only
        ' if Check_Valid_Str returns True. If neither holds, Continue stays hidden and the message
        ' is unchanged.
        If AppState.Encrypt_Str_1(gs_NodeID) Then
            If Not AppState.Check_Valid_1(gs_NodeID) Then
                btnContinue.Visible = True
                txtMessage.Text = AppState.END_App_Message("Success")
            End If
        Else
            If AppState.Check_Valid_Str() = True Then
                btnContinue.Visible = True
                txtMessage.Text = AppState.END_App_Message("Success")
            End If
        End If

    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        Dim frmNext As frmRadio
        frmNext = New frmRadio
        ' frmRadio is shown before this form closes, so the next window is already open when this
        ' one goes.
        frmNext.Show()

        Me.Close()

    End Sub

    Private Sub bExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub


    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        Dim clsPurchase As frmRegistration
        clsPurchase = New frmRegistration

        clsPurchase.ShowDialog()
        clsPurchase = Nothing
    End Sub

    Private Sub mnuIncident_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click

        Dim frmNext As frmIncident
        frmNext = New frmIncident

        frmNext.ShowDialog()

        frmNext = Nothing

        ' gi_Menu is read after the incident dialog returns. A value of 0 shows the cancellation
        ' message, and any other value sets gs_Task to "Activated".
        If gi_Menu = 0 Then
            MessageBox.Show("Activation of Your Computer Canceled" & vbCrLf & "Application Termination is Required", gs_AppName)
        Else
            gs_Task = "Activated"
        End If

    End Sub

End Class
