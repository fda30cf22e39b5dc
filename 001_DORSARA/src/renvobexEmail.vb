' Sends one plain-text message through SmtpClient with the host, port, SSL flag and credentials
' given by the caller, and checks whether MailMessage accepts an address. SendEmail returns
' Nothing on success and the error text otherwise.
Imports System
Imports System.Windows.Forms
Imports System.Net
Imports System.Management
Imports System.Security.Cryptography
Imports Chilkat.Email
Imports System.Net.Mail


Public Class renvobexEmail

    Public Function SendEmail(ByVal aTo As String, aBCC As String, ByVal aSubject As String, ByVal aBody As String, ByVal aFrom As String, ByVal aReplyTo As String, ByVal aHostName As String, ByVal aUser As String, ByVal aPass As String, aPort As Integer, aSSL As Boolean) As String
        Dim wserver As New SmtpClient
        Dim wmail As New MailMessage
        Dim wError As String

        Try
            wserver.UseDefaultCredentials = False
            wserver.Credentials = New NetworkCredential(aUser, aPass)
            wserver.Host = aHostName
            wserver.Port = aPort
            wserver.EnableSsl = aSSL

            wmail.From = New MailAddress(aFrom)
            wmail.To.Add(aTo)
            ' Empty BCC or reply-to text is skipped; Nothing throws on .Length and comes back as
            ' the error text.
            If aBCC.Length > 0 Then
                wmail.Bcc.Add(aBCC)
            End If
            If aReplyTo.Length > 0 Then
                wmail.ReplyTo = New MailAddress(aReplyTo)
            End If
            wmail.Subject = aSubject
            wmail.IsBodyHtml = False
            wmail.Body = aBody
            wserver.Send(wmail)
        Catch ex As System.Exception
            wError = Nothing
            ' The returned text is ex.Message plus, when there is one, the inner exception's full
            ' ToString with its stack trace.
            wError = ex.Message
            If ex.InnerException IsNot Nothing Then
                wError = wError & vbNewLine & ex.InnerException.ToString
            End If
            Return wError
        Finally
            wmail.Dispose()
            wserver.Dispose()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True when To.Add throws, that is when MailMessage rejects the address, and False
    ''' when it accepts it.
    ''' </summary>
    Public Function ValidateEmailAddress(ByVal aEmailAddress As String) As Boolean
        Dim wTestEmail As New MailMessage()
        Try
            wTestEmail.To.Add(aEmailAddress)
        Catch wException As Exception
            Return True
        End Try
        Return False
    End Function
End Class
