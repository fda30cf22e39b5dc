''' <summary>
''' Takes an activation code. OK leaves parmCancelled False and the code in parmActivationCode;
''' Cancel or closing leaves parmCancelled True.
''' </summary>
Public Class frmActivation
    Inherits Form

    Public parmActivationCode As String = ""
    Public parmCancelled As Boolean = True

    Friend WithEvents txtActivationCode As New TextBox With {.Name = "txtActivationCode"}
    Friend WithEvents btnOK As New Button With {.Name = "btnOK", .Text = "Activate"}
    Friend WithEvents btnCancel As New Button With {.Name = "btnCancel", .Text = "Cancel"}

    Public Sub New()
        Text = "Activation"
        AddRow(Me, "Activation Code", txtActivationCode)
        AddButtons(Me, btnOK, btnCancel)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        parmActivationCode = txtActivationCode.Text
        parmCancelled = False
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
