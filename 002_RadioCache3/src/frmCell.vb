''' <summary>
''' Shows the rows a data-access statement returns for one radio cache in a grid and lets the user
''' save edits to those rows back. The caller sets parmRadioCache and parmUpdateCell before the form
''' loads, because Load reads both to fetch the rows and pick the title and hidden column. The
''' Incidents dataset bound at load is the same one the update button writes back.
''' </summary>
Public Class frmCell

    Public parmRadioCache As String
    Public parmUpdateCell As Boolean

    ''' <summary>
    ''' The grid is bound to this dataset, so edits made in the grid are what UpdateDataSet
    ''' receives.
    ''' </summary>
    Dim Incidents As DataSet


    Private Sub FrmCell_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Call Load msg
        Call LoadMsg()


        'Change title
        If parmUpdateCell = True Then
            Me.Text = "Actualizar Radio"
            ' In update mode the seventh column is hidden; otherwise the sixth is.
            Me.RadioGrid.Columns(6).Visible = False

        Else
            Me.Text = "Cambiar Radio"
            Me.RadioGrid.Columns(5).Visible = False

        End If

    End Sub

    Private Sub LoadMsg()

        Dim sql As String
        Dim bceLoad As New PageDataAccess


        Try

            sql = bceLoad.GetStatement(14, AppState.BaseData, parmRadioCache, String.Empty)

            Incidents = bceLoad.FillDataSet(sql)
            Me.RadioGrid.DataSource = Incidents
            ' Binding to the first table's name makes the grid show its rows directly.
            Me.RadioGrid.DataMember = Incidents.Tables(0).TableName


        Catch pException As Exception

            Dim myLocalMessage As String = Nothing

            AppState.ErrorLogger.ProcessExceptionAndLog(pException, myLocalMessage, AppState.LogSource)
            MessageBox.Show(myLocalMessage, AppState.mladbGeneralMessage)

        End Try

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click

        Me.Close()

    End Sub


    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click

        Dim blt As New PageDataAccess

        Dim resultMessage As String = Nothing

        Try

            ' Return value
            resultMessage = blt.UpdateDataSet(Incidents, Cell_Update)

            ' Return value
            If resultMessage = Nothing Then

                ' In VB a string compared with Nothing equals Nothing when empty too, so "" counts
                ' as success.
                MessageBox.Show(COMMITED_TRANSACTION, AppState.mladbGeneralMessage)
            Else
                MessageBox.Show(resultMessage, AppState.mladbGeneralMessage)
            End If


        Catch pException As Exception

            'Catch Error
            AppState.ErrorLogger.ProcessExceptionAndLog(pException, resultMessage, AppState.LogSource)

            'Show Error
            MessageBox.Show(resultMessage, AppState.mladbGeneralMessage)

        End Try

        ' The form closes after success or failure alike.
        Me.Close()

    End Sub


End Class
