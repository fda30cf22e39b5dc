''' <summary>
''' Adds, edits or deletes a single Incident row. The caller sets parmEditMode and parmIncidentId
''' before showing the form. On load, the mode decides which buttons stay visible, and in Edit mode
''' the text boxes are filled from the row returned by statement 9. Add and Save check the name and
''' date, build an INSERT or UPDATE string by concatenating safeString-wrapped values, run it
''' through PageDataAccess.ExecuteNonQuery and close the form. Delete asks for confirmation and then
''' removes the incident and its dependent rows in one transaction. Failures are passed to
''' AppState.ErrorLogger and the resulting message is shown.
''' </summary>
Public Class frmIncidentEdit
    ''' <summary>
    ''' Only "Add" and "Edit" are handled; any other value makes form_Load close the form at once.
    ''' </summary>
    Public parmEditMode As String
    ''' <summary>
    ''' Read only in Edit mode, where it is passed to GetStatement to select the row to load.
    ''' </summary>
    Public parmIncidentId As Integer
    ''' <summary>
    ''' Holds the result of the Edit-mode query; only loadRecord reads it.
    ''' </summary>
    Dim incident_dataSet As DataSet

    Private Sub form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case parmEditMode
            Case "Add"
                SaveButton.Visible = False
                DeleteButton.Visible = False
            Case "Edit"
                AddButton.Visible = False
                Call loadRecord()
            Case Else
                Me.Close()
        End Select


    End Sub
    ''' <summary>
    ''' Copies the first row's columns by position (0 through 4) into the Id, Name, Date, Location
    ''' and Comments boxes, so it depends on statement 9 returning the columns in that order. If no
    ''' row comes back, Rows(0) throws, and the exception is logged and shown with the boxes left
    ''' empty.
    ''' </summary>
    Private Sub loadRecord()
        Dim sql As String
        Dim cls1 As New PageDataAccess

        Try


            ' load selected incident 
            sql = cls1.GetStatement(9, parmIncidentId, "", "")
            incident_dataSet = cls1.FillDataSet(sql)
            ' This text is later appended unquoted to the WHERE clauses built by Save and Delete.
            IncidentId.Text = incident_dataSet.Tables(0).Rows(0).Item(0).ToString
            IncidentName.Text = incident_dataSet.Tables(0).Rows(0).Item(1).ToString
            IncidentDate.Text = incident_dataSet.Tables(0).Rows(0).Item(2).ToString
            IncidentLocation.Text = incident_dataSet.Tables(0).Rows(0).Item(3).ToString
            Comments.Text = incident_dataSet.Tables(0).Rows(0).Item(4).ToString


        Catch ex As Exception
            Dim sMsg As String = Nothing
            ' sMsg starts as Nothing and is handed to the logger together with the exception;
            ' whatever text it holds afterwards is what the message box displays.
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, sMsg, EXCEPTION_POLICY)
            MessageBox.Show(sMsg, TXT_APPNAME)
        End Try

    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        Me.Close()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        Dim sql As String
        Dim cls1 As PageDataAccess
        Dim newIncidentId As Integer


        Try
            If IncidentName.Text.Length = 0 Then
                MessageBox.Show("Incident Name cannot be blank")
                Exit Sub
            End If

            ' An empty box fails on the length test; text such as "31/31/2020" fails IsDate. Both
            ' checks are evaluated, since Or does not short-circuit.
            If IncidentDate.Text.Length = 0 Or Not IsDate(IncidentDate.Text) Then
                MessageBox.Show("Invalid Date")
                Exit Sub
            End If

            ' Prepare your SQL insert string
            sql = " INSERT INTO Incident (incident_name,incident_date,incident_location,incident_comments) VALUES ("
            ' Every value is quoted and passed through safeString. Unlike Save, an empty location
            ' or comment is stored as an empty string here.
            sql = sql & "'" & safeString(IncidentName.Text) & "'"
            sql = sql & ", '" & safeString(IncidentDate.Text) & "'"
            sql = sql & ", '" & safeString(IncidentLocation.Text) & "'"
            sql = sql & ", '" & safeString(Comments.Text) & "'"
            sql = sql & ") "


            ' call the class procedure to insert the data
            cls1 = New PageDataAccess
            cls1.ExecuteNonQuery(sql, newIncidentId)
            ' The form closes before the confirmation appears, but the handler keeps running, so
            ' the message box is still shown.
            Me.Close()


            MessageBox.Show("Record added", TXT_APPNAME)

        Catch ex As Exception

            Dim sMsg As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, sMsg, EXCEPTION_POLICY)
            MessageBox.Show(sMsg, TXT_APPNAME)
        End Try


    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim sql As String
        Dim cls1 As PageDataAccess
        Dim newIncidentId As Integer

        Try
            If IncidentName.Text.Length = 0 Then
                MessageBox.Show("Incident Name cannot be blank")
                Exit Sub
            End If

            If IncidentDate.Text.Length = 0 Or Not IsDate(IncidentDate.Text) Then
                MessageBox.Show("Invalid Date")
                Exit Sub
            End If

            ' Prepare your SQL update string
            sql = "UPDATE Incident SET incident_name = '" & safeString(IncidentName.Text) & "'"
            sql = sql & ", incident_date ='" & safeString(IncidentDate.Text) & "'"
            ' Save replaces an empty location or comment with the text 'none listed' instead of
            ' storing an empty string.
            If IncidentLocation.Text.Length = 0 Then
                sql = sql & ", incident_location='none listed'"
            Else
                sql = sql & ", incident_location='" & safeString(IncidentLocation.Text) & "'"

            End If
            If Comments.Text.Length = 0 Then
                sql = sql & ", incident_comments='none listed'"
            Else
                sql = sql & ", incident_comments='" & safeString(Comments.Text) & "'"
            End If

            ' Targets the id that loadRecord placed in IncidentId.
            sql = sql & " WHERE incident_id=" & IncidentId.Text
            ' call the class procedure to update the data
            cls1 = New PageDataAccess
            cls1.ExecuteNonQuery(sql, newIncidentId)
            Me.Close()


            MessageBox.Show("Record updated", TXT_APPNAME)


        Catch ex As Exception
            Dim sMsg As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, sMsg, EXCEPTION_POLICY)
            MessageBox.Show(sMsg, TXT_APPNAME)

        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click

        If checkCallRecords() = True Then
            MessageBox.Show("record deleted", TXT_APPNAME)

        Else
            MessageBox.Show("Call records exist, incident can not be deleted", TXT_APPNAME)
        End If


        ' The form closes whatever checkCallRecords returned.
        Me.Close()


    End Sub
    ''' <summary>
    ''' Returns True only when the user answers Yes and all six DELETE statements commit. A No
    ''' answer and a failed batch both return False, and the caller then shows the same call-records
    ''' message for either case.
    ''' </summary>
    Private Function checkCallRecords() As Boolean
        Dim lSql(5) As String
        Dim sMsg As String = Nothing
        Dim cls1 As PageDataAccess
        Dim iResult As Integer
        Dim myMsg As String


        myMsg = "Delete incident"
        myMsg = myMsg & " " & IncidentName.Text
        ' Button2 makes No the default answer.
        iResult = MessageBox.Show(myMsg, TXT_APPNAME, MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        ' Check user's response and act accordingly 


        If iResult = DialogResult.No Then
            Return False
            ' continue with incident delete
        Else
            ' delete all associated tables in the proper order
            ' incident_message
            lSql(0) = ("DELETE FROM incident_message WHERE event_id IN (SELECT event_id FROM incident_log WHERE incident_id=" & IncidentId.Text & ")")
            lSql(1) = ("DELETE FROM incident_portables WHERE event_id IN (SELECT event_id FROM incident_log WHERE incident_id=" & IncidentId.Text & ")")
            lSql(2) = ("DELETE FROM incident_travelers WHERE event_id IN (SELECT event_id FROM incident_log WHERE incident_id=" & IncidentId.Text & ")")
            lSql(3) = ("DELETE FROM incident_board WHERE event_id IN (SELECT event_id FROM incident_log WHERE incident_id=" & IncidentId.Text & ")")
            ' incident_log is deleted after the four child tables because their subqueries find
            ' their event_ids through it; deleting it first would leave those child rows in place.
            ' The incident row goes last.
            lSql(4) = ("DELETE FROM incident_log WHERE incident_id =" & IncidentId.Text)
            lSql(5) = ("DELETE FROM incident where incident_id=" & IncidentId.Text)

            cls1 = New PageDataAccess
            Try
                ' The transaction makes the six deletes succeed or fail together.
                cls1.BeginTransaction()  ' begin database transaction
                cls1.ExecuteBatch(lSql)   ' send array of sql command to the execute batch method
                cls1.CommitTransaction()                ' commit sql transaction
                cls1.CloseConnection()                     ' close connection
            Catch ex As Exception
                AppState.ErrorLogger.ProcessExceptionAndLog(ex, sMsg, EXCEPTION_POLICY)
                MessageBox.Show(sMsg, TXT_APPNAME)  ' display any errors
                Try
                    cls1.RollbackTransaction()  ' try to rollback but it may have failed during the connection attempt
                    cls1.CloseConnection()
                Catch

                End Try
                ' False after a rollback attempt, so the caller reports that the incident was not
                ' deleted.
                Return False
            End Try
            Return True
        End If

    End Function
End Class
