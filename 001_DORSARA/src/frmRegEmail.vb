''' <summary>
''' Shows the registered e-mail address and takes a new one. OK leaves parmCancel False and the
''' typed address, empty or not, in parmNewEmailAddr for the caller to check; Cancel or closing
''' leaves parmCancel True.
''' </summary>
Public Class frmRegEmail
    Inherits Form

    Public parmOldEmailAddr As String
    Public parmNewEmailAddr As String = ""
    Public parmCancel As Boolean = True

    Friend WithEvents txtOldEmail As New TextBox With {.Name = "txtOldEmail", .ReadOnly = True}
    Friend WithEvents txtNewEmail As New TextBox With {.Name = "txtNewEmail"}
    Friend WithEvents btnOK As New Button With {.Name = "btnOK", .Text = "OK"}
    Friend WithEvents btnCancel As New Button With {.Name = "btnCancel", .Text = "Cancel"}

    Public Sub New()
        Text = "Change Email Address"
        AddRow(Me, "Current Email Address", txtOldEmail)
        AddRow(Me, "New Email Address", txtNewEmail)
        AddButtons(Me, btnOK, btnCancel)
    End Sub

    Private Sub frmRegEmail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txtOldEmail.Text = parmOldEmailAddr
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        parmNewEmailAddr = txtNewEmail.Text
        parmCancel = False
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
