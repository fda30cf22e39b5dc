' Shows the program's activation state and takes an activation code from the user. On load, an
' activated install shows its stored code with the entry boxes hidden; otherwise text built from
' TrialDays is appended to temp. The activate button checks the typed code, saves it and its date
' through SaveGlobals and SaveUserId, sets AppState.Activated, disables VoxTimer and closes the
' form.
Option Explicit On

Public Class frmActivation
    Private temp As String = StringResources.DecodeString(1981832499)

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CheckActivated() Then
            ActivatedBox.Visible = True
            ActivationCodeBox.ReadOnly = True
            ' The value comes from CheckActivationCode applied to OrgCode, the same value the
            ' activate button accepts as sDiscount.
            ActivationCodeBox.Text = CheckActivationCode(OrgCode)
            ActivationCodeBox.Visible = False
            FreeTextBox.Visible = False
        Else
            temp += StringResources.DecodeString(1981832986) & TrialDays & StringResources.DecodeString(1981832996)
            temp += StringResources.DecodeString(1981833022)
        End If
        InstallDateBox.Text = CStr(InstallDate)
        ComputerCodeBox.Text = OrgCode
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        Dim sAfterDeCode As String = Nothing
        Dim sDiscount As String = CheckActivationCode(OrgCode)
        Dim ActivationDate As DateTime
        If ActivationCodeBox.Text.Length > 0 Then
            Try
                ' If DeCode throws, the error is swallowed and sAfterDeCode stays Nothing, so
                ' IsDate fails and the non-date check below runs instead.
                sAfterDeCode = DeCode(ActivationCodeBox.Text)
            Catch ex As Exception
            End Try
        End If
        ' A code that decodes to a date stops here when IsDateValid is true. Any other code must
        ' equal sDiscount or pass IsValues.
        If IsDate(sAfterDeCode) Then
            If IsDateValid(ActivationCodeBox.Text) Then
                MessageBox.Show(StringResources.DecodeString(1981833188), AppName1)
                Exit Sub
            End If
        Else
            If ActivationCodeBox.Text <> sDiscount AndAlso Not IsValues(ActivationCodeBox.Text) Then
                MessageBox.Show(StringResources.DecodeString(1981833188), AppName1)
                Exit Sub
            End If

        End If
        ActivationDate = Now()
        SaveGlobals("Activation Code", ActivationCodeBox.Text)
        SaveGlobals(StringResources.DecodeString(1981833097), CStr(ActivationDate))
        UserId = ActivationCodeBox.Text
        ' If SaveUserId fails, the code and date are already saved, but the activated flag below
        ' is never written.
        Try
            SaveUserId(UserId)
        Catch ex As Exception
            MessageBox.Show(StringResources.DecodeString(1981833119), AppName1)
            Exit Sub
        End Try
        SaveGlobals(StringResources.DecodeString(1981833147), CStr(1))
        AppState.Activated = CStr(1)
        MessageBox.Show(StringResources.DecodeString(1981833119), AppName1)
        VoxTimer().Enabled = False
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        Dim s As String = ComputerCodeBox.Text
        ' Clearing first leaves the clipboard holding only the computer code.
        Clipboard.Clear()
        Clipboard.SetText(s)
    End Sub

End Class
