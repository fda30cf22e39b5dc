''' <summary>
''' Shows the radio history the program writes (RADIO_HST), newest first, read-only.
''' </summary>
Public Class frmSearchHistory
    Inherits Form

    ''' <summary>
    ''' With adding and deleting rows turned off and the grid read-only, the grid shows no blank new
    ''' row and accepts no edits.
    ''' </summary>
    Friend WithEvents HistoryGrid As New DataGridView With {.Name = "HistoryGrid", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
    Friend WithEvents CloseButton As New Button With {.Name = "CloseButton", .Text = "Close", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Radio History"
        ClientSize = New Size(760, 360)
        StartPosition = FormStartPosition.CenterScreen
        ' Docking works from the last control added back to the first, so the button takes the
        ' bottom edge first and the grid fills the space above it.
        Controls.AddRange(New Control() {HistoryGrid, CloseButton})
    End Sub

    Private Sub frmSearchHistory_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The descending sort on TRANSFER_DT puts the newest entries first; if the query
            ' throws, the grid stays empty and only the message is shown.
            HistoryGrid.DataSource = New PageDataAccess().FillDataSet("SELECT * FROM RADIO_HST ORDER BY TRANSFER_DT DESC").Tables(0)
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, AppFolder)
            MessageBox.Show(msg, AppName)
        End Try
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Close()
    End Sub
End Class
