' Shows a fixed heading and explanatory text, then runs a countdown. The count starts from
' AppState.bg, each timer tick lowers it by one and shows it on the OK button, and the form closes
' itself when the count reaches zero.
Imports System.Windows.Forms
Public Class frmPurchaseReminder


    Dim msg As String
    ''' <summary>
    ''' Read once when the form is built, so a later change to AppState.bg does not affect a form
    ''' already open.
    ''' </summary>
    Dim time As Integer = AppState.bg

    Public Sub New()

        InitializeComponent()
    End Sub


    Private Sub Form6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        msg = "   Enterprise Cache Document Verifier"
        msg += "      Patent granted April 19, 2011"
        WarningLabel.Text = msg


        txtMsg2.Text = "            Retrieved documents can either be encrypted or unencrypted.  The original author of the document determines the initial encryption setting. " _
                    & "The current encryption setting can be changed using document control applications like Microsoft SharePoint Services.  The most common reason for a deleted encrypted file is not that someone intended to hide an encrypted file but that a Word, Excel or Powerpoint document was renamed as a .zip file and then deleted.  This is a very effective way of protecting sensitive information from unintended disclosure. "


        ' The countdown only starts once both texts are set.
        CountdownTimer.Enabled = True


    End Sub


    Private Sub CountdownTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick


        time -= 1


        ' Using <= means a starting value of zero or less closes the form on the first tick;
        ' starting from 3, the button shows 2, then 1, then the form closes.
        If time <= 0 Then
            OkButton.Enabled = False
            Me.Close()
        Else

            OkButton.Text = CStr(time) + " "
            Me.Refresh()

        End If


    End Sub


    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

    End Sub
End Class
