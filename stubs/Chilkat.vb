' Stand-in for Chilkat's MailMan and Email, which no registry serves. UnlockComponent is Chilkat's
' licence check: it always refuses here, and every call that needs the unlocked component fails
' with LastErrorText saying so. Email only holds what the caller sets.
Namespace Global.Chilkat

    Public Class MailMan
        Public SmtpHost As String
        Public SmtpUsername As String
        Public SmtpPassword As String
        Public LastErrorText As String

        Public Function UnlockComponent(ByVal aCode As String) As Boolean
            LastErrorText = "UnlockComponent: the unlock code was refused."
            Return False
        End Function

        Public Function VerifySmtpLogin() As Boolean
            Return NotUnlocked()
        End Function

        Public Function SendEmail(ByVal aEmail As Email) As Boolean
            Return NotUnlocked()
        End Function

        Public Function CloseSmtpConnection() As Boolean
            Return True
        End Function

        Private Function NotUnlocked() As Boolean
            LastErrorText = "The component is not unlocked: UnlockComponent must succeed first."
            Return False
        End Function
    End Class

    Public Class Email
        Public From As String
        Public Subject As String
        Public Body As String
        Public ReplyTo As String
        Public ReadOnly [To] As New Collections.Generic.List(Of String)
        Public ReadOnly Bcc As New Collections.Generic.List(Of String)
        Public ReadOnly CC As New Collections.Generic.List(Of String)

        Public Sub AddTo(ByVal aName As String, ByVal aAddress As String)
            [To].Add(aName & " <" & aAddress & ">")
        End Sub

        Public Sub AddMultipleBcc(ByVal aList As String)
            Bcc.AddRange(aList.Split(","c))
        End Sub

        Public Sub AddMultipleCC(ByVal aList As String)
            CC.AddRange(aList.Split(","c))
        End Sub
    End Class

End Namespace
