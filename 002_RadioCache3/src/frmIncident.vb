''' <summary>
''' Picks the current incident from the Incident table. Select sets AppState.incidentId and gi_Menu
''' to 1; closing without a choice leaves gi_Menu 0. Add and Edit open frmIncidentEdit, then list
''' the incidents again.
''' </summary>
Public Class frmIncident
    Inherits Form

    ''' <summary>
    ''' Full-row, single selection keeps CurrentRow to one incident, and ChosenIncidentId reads that
    ''' row's first cell as the id.
    ''' </summary>
    Friend WithEvents IncidentGrid As New DataGridView With {.Name = "IncidentGrid", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend WithEvents SelectButton As New Button With {.Name = "SelectButton", .Text = "Select"}
    Friend WithEvents AddButton As New Button With {.Name = "AddButton", .Text = "Add"}
    Friend WithEvents EditButton As New Button With {.Name = "EditButton", .Text = "Edit"}
    Friend WithEvents CloseButton As New Button With {.Name = "CloseButton", .Text = "Cancel"}

    Public Sub New()
        Text = "Select Incident"
        ClientSize = New Size(560, 300)
        StartPosition = FormStartPosition.CenterScreen
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 35}
        buttons.Controls.AddRange(New Control() {SelectButton, AddButton, EditButton, CloseButton})
        Controls.AddRange(New Control() {IncidentGrid, buttons})
    End Sub

    Private Sub frmIncident_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Reset on every load, so closing without Select reports 0 even if an earlier showing of
        ' the form left 1.
        gi_Menu = 0
        LoadIncidents()
    End Sub

    Private Sub LoadIncidents()
        Try
            ' Newest incidents come first. incident_id must stay the first column, because
            ' ChosenIncidentId reads Cells(0). On failure the logger fills msg for the box, and
            ' the grid keeps what it already showed.
            IncidentGrid.DataSource = New PageDataAccess().FillDataSet("SELECT incident_id, incident_name, incident_date, incident_location FROM Incident ORDER BY incident_date DESC").Tables(0)
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, AppFolder)
            MessageBox.Show(msg, AppName)
        End Try
    End Sub

    ''' <summary>
    ''' The id of the incident chosen in the list, or 0 after telling the user to choose one.
    ''' </summary>
    Private Function ChosenIncidentId() As Integer
        ' CurrentRow is Nothing when the list is empty. 0 then means no choice, and both callers
        ' stop on it.
        If IncidentGrid.CurrentRow Is Nothing Then
            MessageBox.Show("Choose an incident first.", AppName)
            Return 0
        End If
        Return CInt(IncidentGrid.CurrentRow.Cells(0).Value)
    End Function

    Private Sub SelectButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectButton.Click
        Dim id As Integer = ChosenIncidentId()
        If id = 0 Then Exit Sub
        incidentId = id
        gi_Menu = 1
        Close()
    End Sub

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        ' Add passes 0 as the id, the same value ChosenIncidentId uses for no choice.
        ShowIncidentEdit("Add", 0)
    End Sub

    Private Sub EditButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditButton.Click
        Dim id As Integer = ChosenIncidentId()
        If id <> 0 Then ShowIncidentEdit("Edit", id)
    End Sub

    Private Sub ShowIncidentEdit(ByVal aMode As String, ByVal aIncidentId As Integer)
        Dim frm As New frmIncidentEdit
        frm.parmEditMode = aMode
        frm.parmIncidentId = aIncidentId
        ' ShowDialog blocks until the editor closes. The list is then read again whether or not
        ' anything was saved.
        frm.ShowDialog()
        LoadIncidents()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        ' Leaves gi_Menu at 0 and incidentId as it was.
        Close()
    End Sub
End Class
