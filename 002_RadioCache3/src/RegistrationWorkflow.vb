' Shows the registration dialog, preloaded with the state table, and copies the entered details
' back through the ByRef parameters. A failed or empty state load is reported in a message box.
' That path jumps to ExitSub, so the function returns its default, False. On success, the chosen
' state name is looked up in the same table to get its ID from the first column.
Imports System.Data

Module RegistrationWorkflow

    Private ff As SqlDataAccess = New SqlDataAccess()

    Public Function ShowRegistration( _
        ByRef parmFirstName As String, _
        ByRef parmLastName As String, _
        ByRef parmCity As String, _
        ByRef parmStateID As Integer, _
        ByRef parmState As String, _
        ByRef parmEmailAddress As String) As Boolean

        Dim dlg As New DORSARA.frmRegistrationNew
        Dim ds As DataSet = Nothing
        Dim sql As String = AppFunctions.DORSARAGetSelectSQL(AppConstants.TABLE_State)
        Dim msg As String = Nothing
        Dim rows() As DataRow
        Dim tblState As DataTable
        Dim ff As SqlDataAccess = New SqlDataAccess

        Try
            ds = ff.FillDataSet(sql)
        Catch ex As Exception
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, msg, AppState.mstrIniFile)
            MessageBox.Show(msg, AppState.strApplicationTitle)
            GoTo ExitSub
        End Try

        If ds.Tables.Count = 0 Then
            MessageBox.Show("The State table in the database is empty.", AppState.strApplicationTitle)
            GoTo ExitSub
        End If

        Try
            dlg.parmStateDS = ds
            dlg.ShowDialog()
        Catch ex As Exception
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, msg, AppState.mstrIniFile)
            MessageBox.Show(msg, AppState.strApplicationTitle)
            GoTo ExitSub
        End Try

        ' When the dialog reports no successful registration, every ByRef argument is left
        ' unchanged.
        If Not dlg.parmRegisteredSuccessfully Then Return False

        parmFirstName = dlg.parmFirstName
        parmLastName = dlg.parmLastName
        parmCity = dlg.parmCity
        parmState = dlg.parmState

        tblState = ds.Tables(0)

        ' Single quotes are doubled so the name stays a valid Select filter literal; for example,
        ' O'Hare becomes 'O''Hare'.
        rows = tblState.Select("State='" & Replace(dlg.parmState, "'", "''") & "'")

        parmStateID = CType(rows(0).Item(0), Integer)

        parmEmailAddress = dlg.parmEmail
        Return True

ExitSub:

    End Function

End Module
