''' <summary>
''' Loads the current incident's equipment rows into an editable grid, lets the user mark rows for
''' deletion from a menu, and saves all changes in one call. The grid is bound to the form-level
''' dsEquip, so edits made in the grid and deletions made from the menu both land in that dataset.
''' The dataset must have been filled at load before either the update or the delete handler runs.
''' </summary>
Public Class frmEquipList
    Dim dsEquip As DataSet

    Private Sub frmPD214_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call getEquip()
    End Sub

    Private Sub getEquip()
        Dim db As New PageDataAccess
        Try
            Dim sql As String = db.GetStatement(16, AppState.incidentId, "equipNbr", String.Empty)
            dsEquip = db.FillDataSet(sql)
            dgEquip.DataSource = dsEquip
            dgEquip.DataMember = dsEquip.Tables(0).TableName

            dgEquip.AutoResizeColumn(2)
            dgEquip.AutoResizeColumn(3)
            dgEquip.AutoResizeColumn(4)
            dgEquip.AutoResizeColumn(5)
            dgEquip.AutoResizeColumn(6)
            dgEquip.AutoResizeColumn(7)
            dgEquip.AutoResizeColumn(8)

            ' The first two columns stay in the dataset but are hidden from the user.
            dgEquip.Columns(0).Visible = False
            dgEquip.Columns(1).Visible = False

            ' Fill makes columns 5 and 8 share the width left over after the other columns are
            ' sized to their content.
            Me.dgEquip.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.dgEquip.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Catch ex As Exception
            Dim userMessage As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, userMessage, AppState.errorLogFile)
            MessageBox.Show(userMessage, AppState.msgTitle)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim db As New PageDataAccess
        Dim userMessage As String = Nothing
        Try
            For x As Integer = 0 To dsEquip.Tables(0).Rows.Count - 1
                ' A deleted row's values can't be read or set, so it is skipped. It stays in the
                ' table so the update can remove it from the database.
                If dsEquip.Tables(0).Rows(x).RowState = DataRowState.Deleted Then Continue For
                ' Every kept row, including ones newly added in the grid, is stamped with the
                ' current incident before saving.
                dsEquip.Tables(0).Rows(x).Item("incidentId") = AppState.incidentId
            Next

            userMessage = db.UpdateDataSet(dsEquip, "equip")

            ' A Nothing result means success. Otherwise the message is shown and the form stays
            ' open with its edits.
            If userMessage = Nothing Then
                MessageBox.Show("Equipment List Updated", AppState.msgTitle)
                Me.Close()
            Else
                MessageBox.Show(userMessage, AppState.msgTitle)
            End If

        Catch ex As Exception
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, userMessage, AppState.errorLogFile)
            MessageBox.Show(userMessage, AppState.msgTitle)
        End Try
    End Sub

    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        If dsEquip.Tables(0).Rows.Count = 0 Then Exit Sub

        If dgEquip.CurrentRow Is Nothing Then Exit Sub
        Dim rowView As DataRowView = TryCast(dgEquip.CurrentRow.DataBoundItem, DataRowView)
        ' Delete only marks the row, so nothing is written until Update is clicked.
        If rowView IsNot Nothing Then rowView.Row.Delete()

    End Sub
End Class
