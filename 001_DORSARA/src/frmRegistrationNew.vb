''' <summary>
''' Asks for the user's details. parmStateDS's first table fills the state list, showing its second
''' column (state code or name); parmState is the chosen entry's text. Register checks that no field
''' is empty, then sets parmRegisteredSuccessfully and closes.
''' </summary>
Public Class frmRegistrationNew
    Inherits Form

    ''' <summary>
    ''' The caller sets this before showing the form. Load binds the state list to its first table,
    ''' which needs a second column to display.
    ''' </summary>
    Public parmStateDS As DataSet
    Public parmFirstName As String
    Public parmLastName As String
    Public parmCity As String
    Public parmState As String
    Public parmEmail As String
    ''' <summary>
    ''' Stays False after Cancel or after closing the window, and the other parm fields then keep
    ''' their initial Nothing.
    ''' </summary>
    Public parmRegisteredSuccessfully As Boolean = False

    Friend WithEvents txtFirstName As New TextBox With {.Name = "txtFirstName"}
    Friend WithEvents txtLastName As New TextBox With {.Name = "txtLastName"}
    Friend WithEvents txtCity As New TextBox With {.Name = "txtCity"}
    Friend WithEvents cmbState As New ComboBox With {.Name = "cmbState", .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents txtEmail As New TextBox With {.Name = "txtEmail"}
    Friend WithEvents btnRegister As New Button With {.Name = "btnRegister", .Text = "Register"}
    Friend WithEvents btnCancel As New Button With {.Name = "btnCancel", .Text = "Cancel"}

    Public Sub New()
        Text = "Registration"
        AddRow(Me, "First Name", txtFirstName)
        AddRow(Me, "Last Name", txtLastName)
        AddRow(Me, "City", txtCity)
        AddRow(Me, "State", cmbState)
        AddRow(Me, "Email Address", txtEmail)
        AddButtons(Me, btnRegister, btnCancel)
    End Sub

    Private Sub frmRegistrationNew_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' DisplayMember is set before DataSource, so the list shows column 1 from the start. If
        ' the table has no rows, the list stays empty and Register will refuse.
        Dim wStates As DataTable = parmStateDS.Tables(0)
        cmbState.DisplayMember = wStates.Columns(1).ColumnName
        cmbState.DataSource = wStates
    End Sub

    Private Sub btnRegister_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRegister.Click
        ' Any empty field, including an empty state list, keeps the form open and leaves every
        ' parm field untouched.
        If txtFirstName.Text.Length = 0 Or txtLastName.Text.Length = 0 Or txtCity.Text.Length = 0 Or cmbState.Text.Length = 0 Or txtEmail.Text.Length = 0 Then
            MessageBox.Show("Every field is required.", Text)
            Exit Sub
        End If
        ' Fields are copied only once all of them pass the check, so the caller reads a complete
        ' set whenever parmRegisteredSuccessfully is True.
        parmFirstName = txtFirstName.Text
        parmLastName = txtLastName.Text
        parmCity = txtCity.Text
        parmState = cmbState.Text
        parmEmail = txtEmail.Text
        parmRegisteredSuccessfully = True
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
