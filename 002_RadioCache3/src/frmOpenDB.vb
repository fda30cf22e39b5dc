''' <summary>
''' Chooses RadioCache3's database file, then opens the main window again, on that file when one
''' was opened.
''' </summary>
Public Class frmOpenDB
    Inherits Form

    Friend WithEvents FileTextBox As New TextBox With {.Name = "FileTextBox", .Location = New Point(12, 12), .Width = 360}
    Friend WithEvents BrowseButton As New Button With {.Name = "BrowseButton", .Text = "Browse...", .Location = New Point(380, 10)}
    Friend WithEvents OpenButton As New Button With {.Name = "OpenButton", .Text = "Open", .Location = New Point(220, 45)}
    Friend WithEvents CloseButton As New Button With {.Name = "CloseButton", .Text = "Cancel", .Location = New Point(300, 45)}

    Public Sub New()
        Text = "Open Database"
        ClientSize = New Size(470, 80)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange(New Control() {FileTextBox, BrowseButton, OpenButton, CloseButton})
    End Sub

    Private Sub frmOpenDB_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Starts from the file in use, and Browse also opens at that file.
        FileTextBox.Text = DataSource
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Dim dlg As New OpenFileDialog With {.FileName = FileTextBox.Text, .Filter = "Database files (*.db)|*.db|All files (*.*)|*.*"}
        ' Cancelling the dialog leaves the typed path as it was.
        If dlg.ShowDialog() = DialogResult.OK Then FileTextBox.Text = dlg.FileName
    End Sub

    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenButton.Click
        ' Only existence is checked. A missing file keeps this form open and the path unchanged.
        If Not IO.File.Exists(FileTextBox.Text) Then
            MessageBox.Show("The file does not exist.", AppName)
            Exit Sub
        End If
        ' Set before ShowMainWindow builds the new frmRadio, so that window starts after the path
        ' has changed.
        DataSource = FileTextBox.Text
        ShowMainWindow()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        ' Cancel still opens a main window, because frmRadio closed itself when it showed this
        ' form.
        ShowMainWindow()
    End Sub

    Private Sub ShowMainWindow()
        ' The new window is shown before this one closes, so a form stays open. The program ends
        ' after all its forms close, so it keeps running.
        Dim frm As New frmRadio
        frm.Show()
        Close()
    End Sub
End Class
