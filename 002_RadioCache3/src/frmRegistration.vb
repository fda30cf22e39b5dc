''' <summary>
''' Updates this computer's registration: RegistrationWorkflow asks for the details, which are then
''' saved where DORSARA keeps them, the local system row and the server's Registrations row. The
''' install date and the trial are not touched.
''' </summary>
Public Class frmRegistration
    Inherits Form

    Public Sub New()
        Text = "Registration"
        ClientSize = New Size(300, 60)
        StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' The constructor only sizes the form, and the work starts here on Shown, so the registration
    ''' prompt appears once the form is already on screen.
    ''' </summary>
    Private Sub frmRegistration_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Dim firstName As String = Nothing, lastName As String = Nothing, city As String = Nothing
        Dim state As String = Nothing, email As String = Nothing, stateId As Integer
        If ShowRegistration(firstName, lastName, city, stateId, state, email) Then
            MessageBox.Show(SaveRegistration(firstName, lastName, city, state, email), AppName)
        End If
        ' Close runs whether the prompt was confirmed or cancelled, so this form is never left
        ' open after the prompt.
        Close()
    End Sub

    Private Function SaveRegistration(ByVal aFirstName As String, ByVal aLastName As String, ByVal aCity As String, ByVal aState As String, ByVal aEmail As String) As String
        Dim reg As New Registration
        Dim code As String = OrgCode
        Dim applId As String = My.Settings.ApplicationId
        Dim ok As Boolean
        Try
            ok = reg.UpdateSystemTable_ClientInfo(LocalConnStr, AppFolder, aFirstName, aLastName, aCity, aState, aEmail)
            ' CheckPrevReg chooses the path: a prior registration for this code and application id
            ' is updated through Registration2; otherwise the details are written as a new
            ' registration and the local system row is marked "Y".
            If reg.CheckPrevReg(ServerConnStr, code, applId) Then
                ok = ok And New Registration2().UpdateRegistration(ServerConnStr, AppFolder, New String() {applId, code, aFirstName, aLastName, aCity, aState, aEmail})
            Else
                ' And, not AndAlso, is used, so every update runs even after an earlier one
                ' returns False, and ok ends False if any of them fails.
                ok = ok And reg.UpdateRegistrationDB(ServerConnStr, code, aFirstName, aLastName, aCity, aState, aEmail, applId) And reg.UpdateSystemTable_Registered(LocalConnStr, AppFolder, "Y", code)
            End If
        Catch ex As Exception
            ' Updates that finished before the exception are kept, and the logger's message
            ' replaces the saved or not-saved text.
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, AppFolder)
            Return msg
        End Try
        Return If(ok, "Registration saved.", "Registration was not saved.")
    End Function
End Class
