''' <summary>
''' Shows a purchase thank-you dialog: load builds a support message in MyMsg, OK closes the form,
''' and the link label opens the vendor web site.
''' </summary>
Public Class frmPurchaseInfo

    Dim MyMsg As String

    Private Sub frmPurchaseInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MyMsg = "Thank you for purchasing Painless Tracking!" & vbCrLf
        MyMsg += "For questions or technical support, please go to our website and look under Training and/or Frequently Asked Questions (FAQ's). If you cannot find an answer there, then send an Email to Technical Support at: TechSupport@vendor-site.example" & vbCrLf

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Process.Start given a URL passes it to the shell, which opens it in the default web
        ' browser.
        System.Diagnostics.Process.Start("http://www.vendor-site.example")

    End Sub
End Class
