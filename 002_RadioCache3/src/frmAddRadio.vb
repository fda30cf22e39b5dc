''' <summary>
''' A form that adds, edits, soft-deletes, views or transfers radio records, chosen by parmEditMode,
''' which must be set before the form loads. Load fills the model combo from a lookup query and
''' relabels controls for the mode. Picking a model stores that row's code in
''' index_of_sel_cache_code, which every database method writes or matches as MODEL_CODE.
''' btnOK_Click validates the inputs and then calls one method per mode; each builds SQL from the
''' text boxes and runs it through PageDataAccess. A transfer copies each matching radio into
''' RADIO_HST and then moves the radios to the new cache, all in one transaction.
''' </summary>
Public Class frmAddRadio
    ''' <summary>
    ''' Recognised values are ADD, EDIT, DELETE, VIEW and TRANSFER. Any other value keeps the
    ''' designer labels, and OK then does nothing after validation.
    ''' </summary>
    Public parmEditMode As String = "ADD"
    ' populated with MODEL_CODE FROM master cache
    Dim cacheSearchDS As DataSet
    ''' <summary>
    ''' Holds the MODEL_CODE read from column 0 of the selected lookup row, not the combo position.
    ''' A value of 0 means no model and blocks OK.
    ''' </summary>
    Dim index_of_sel_cache_code As Integer = 0
    ''' <summary>
    ''' Filled by the transfer lookup. Each row is copied to history before the radios move.
    ''' </summary>
    Dim radioSearchDS As DataSet
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmAddRadio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Call db and populate combo box with radio models
        Call FillCombo()
        Select Case parmEditMode
            Case "ADD"
                txtDesc.Text = "Radio cache# is first 6 characters of Prinelin Radio #"
            Case "EDIT"
                txtDesc.Text = "Enter the Radio Cache# and select the radio model."
                btnOK.Text = "Save"
                Me.lblRadioNbr.Visible = False
                Me.txtRadioNbr.Visible = False
                Me.Text = "Edit Radio"
            Case "DELETE"
                txtDesc.Text = "Enter the Radio Cache#, Motorola Radio# and radio model of the radio to delete."
                Me.btnOK.Text = "DELETE"
                Me.Text = "Delete Radio"
            Case "VIEW"
                txtDesc.Text = "Enter the Radio Cache# and select the radio model."
                Me.btnOK.Text = "OK"
                Me.lblRadioNbr.Visible = False
                Me.txtRadioNbr.Visible = False
                Me.Text = "View Radio"
            Case "TRANSFER"
                txtDesc.Text = "Enter the current Radio Cache#, the radio model and the new Radio Cache#."
                Me.btnOK.Text = "Transfer"
                Me.lblRadioNbr.Text = "New Radio Cache#"
                Me.lblRadioType.Text = "Current radio model"
                ' Moves the combo to a fixed position for the transfer layout, where the number
                ' box is relabelled as the new cache.
                Me.cmbRadioType.Location = New Point(150, 72)
                Me.Text = "Transfer Radio"
                ' Caps the new cache# at 6 characters, matching the ADD hint that a cache# is six
                ' characters.
                txtRadioNbr.MaxLength = 6
        End Select
    End Sub
    ''' <summary>
    ''' Adds column 1 of each row in order, so combo entry i always matches row i of cacheSearchDS.
    ''' SelectedIndexChanged depends on that match. If the lookup fails, reading Tables(0) throws
    ''' and the error is shown here.
    ''' </summary>
    Private Sub FillCombo()
        Dim cCache As String
        Try
            Call search_cache_codes()
            ' Clearing first matters because this runs every time the combo gets focus. Without it
            ' the list would grow by a full copy each time.
            cmbRadioType.Items.Clear()
            Dim i As Integer
            For i = 0 To cacheSearchDS.Tables(0).Rows.Count - 1
                cCache = CStr(cacheSearchDS.Tables(0).Rows(i).Item(1))
                cmbRadioType.Items.Add(cCache)
            Next

        Catch ex As Exception
            Dim MsgToDisplay As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, MsgToDisplay, StopOnErrors)
            MessageBox.Show(MsgToDisplay, MsgTitle)
        End Try
    End Sub
    Private Sub search_cache_codes()
        Dim SQLstring As String
        Dim Sql As New PageDataAccess
        Try
            ' Statement 7 returns the model lookup. Column 0 is later read as the integer code and
            ' column 1 as the display text.
            SQLstring = Sql.GetStatement(7, 0, String.Empty, String.Empty)
            cacheSearchDS = Sql.FillDataSet(SQLstring)
        Catch ex As Exception
            Dim MsgToDisplay As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, MsgToDisplay, StopOnErrors)
            MessageBox.Show(MsgToDisplay, MsgTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the combo's GotFocus, so the model list is reloaded from the
    ''' database each time the combo is entered.
    ''' </summary>
    Private Sub btnOK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRadioType.GotFocus
        Me.FillCombo()
    End Sub

    Private Sub cmbRadioType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRadioType.SelectedIndexChanged
        ' A negative index (no selection) yields 0. Otherwise the code comes from the row at the
        ' same position, so picking the third entry reads row 2, column 0.
        index_of_sel_cache_code = If(cmbRadioType.SelectedIndex < 0, 0, CInt(cacheSearchDS.Tables(0).Rows(cmbRadioType.SelectedIndex)(0)))
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Checks run in order and stop at the first failure. EDIT and VIEW hide the number box, so
        ' only ADD, DELETE and TRANSFER require it.
        If Me.cmbRadioType.Text.Length = 0 Then
            MessageBox.Show("Radio model is required.", MsgTitle)
            Exit Sub
        End If
        If Me.txtRadioNbr.Text.Length = 0 And (parmEditMode = "ADD" Or parmEditMode = "DELETE") Then
            MessageBox.Show("Motorola Radio# is required.", MsgTitle)
            Exit Sub
        End If
        If Me.txtRadioNbr.Text.Length = 0 And parmEditMode = "TRANSFER" Then
            MessageBox.Show("Enter the new Radio Cache# for the transfer.", MsgTitle)
            Exit Sub
        End If
        ' Catches text typed into the combo without choosing a list entry, which leaves the code
        ' at 0.
        If index_of_sel_cache_code = 0 Then
            MessageBox.Show("No radio model selected.", MsgTitle)
            Exit Sub
        End If
        Select Case parmEditMode
            Case "ADD"
                If btn_add_radio_to_db() Then
                    MessageBox.Show("Radio saved.", MsgTitle)
                Else
                    MessageBox.Show("Radio was not saved.", MsgTitle)
                End If
            Case "EDIT"
                If edit_radio_in_db() Then
                    MessageBox.Show("Radio saved.", MsgTitle)
                Else
                    MessageBox.Show("Radio was not saved.", MsgTitle)
                End If
            Case "DELETE"
                If btn_delete_radio_from_db() Then
                    MessageBox.Show("Radio deleted.", MsgTitle)
                Else
                    MessageBox.Show("Radio was not deleted.", MsgTitle)
                End If
            ' VIEW makes no database call; it only closes the form.
            Case "VIEW"
                Me.Close()

            Case "TRANSFER"
                If btn_transfer_radio_in_db() Then
                    MessageBox.Show("Radio transferred.", MsgTitle)
                Else
                    MessageBox.Show("Radio was not transferred.", MsgTitle)
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Returns False when the radio# is not an integer or the insert throws. Otherwise it returns
    ''' True without checking RowsAffected. The final Return Nothing becomes False in a Boolean
    ''' function and is reached only after the outer Catch.
    ''' </summary>
    Private Function btn_add_radio_to_db() As Boolean
        Dim RowsAffected As Integer
        Dim ErrormsgToDisplay As String = Nothing
        Dim radioNbr As Integer

        If Not Integer.TryParse(Me.txtRadioNbr.Text, radioNbr) Then
            Return False
        End If

        Dim sqlstr As String = "INSERT INTO RADIO (CREATE_USER,RADIO_CACHE,RADIO_NBR,MODEL_CODE) VALUES ("
        ' The owner value goes in unquoted here, while the delete and transfer statements quote
        ' it.
        sqlstr += CStr(USERROLE_CACHE_OWNER)
        ' The cache is upper-cased and single quotes are doubled so the value stays inside its SQL
        ' literal.
        sqlstr = sqlstr & ",'" & Me.txtRadioCache.Text.ToUpper().Replace("'", "''") & "'"
        sqlstr = sqlstr & "," & radioNbr
        sqlstr = sqlstr & "," & index_of_sel_cache_code
        sqlstr += ")"
        Try
            Dim Sql As New PageDataAccess

            Try
                Sql.ExecuteNonQuery(sqlstr, RowsAffected)
            Catch ex As Exception
                ErrorLogger.ProcessExceptionAndLog(ex, ErrormsgToDisplay, StopOnErrors)
                MessageBox.Show(ErrormsgToDisplay, MsgTitle)
                Return False
            End Try
            Return True
        Catch ex As Exception
            ErrorLogger.ProcessExceptionAndLog(ex, ErrormsgToDisplay, StopOnErrors)
            MessageBox.Show(ErrormsgToDisplay, MsgTitle)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Inserts 16 rows for the entered cache and model, with RADIO_NBR 1 through 16, rather than
    ''' updating existing rows. All 16 run in one transaction, so a failure leaves none of them.
    ''' </summary>
    Private Function edit_radio_in_db() As Boolean

        Dim errMsgToDisplay As String = Nothing

        Dim strArray(15) As String
        Dim sqlInsRadio As New PageDataAccess
        Dim i As Integer
        ' have array of record with same cache code 
        For i = 0 To 15
            strArray(i) = "INSERT INTO RADIO (CREATE_USER,RADIO_CACHE,RADIO_NBR,MODEL_CODE) VALUES ("
            strArray(i) = strArray(i) & USERROLE_CACHE_OWNER
            strArray(i) = strArray(i) & ",'" & Me.txtRadioCache.Text.ToUpper().Replace("'", "''") & "'"
            strArray(i) = strArray(i) & "," & (i + 1)
            strArray(i) = strArray(i) & "," & index_of_sel_cache_code
            strArray(i) = strArray(i) & ")"
        Next
        Try
            sqlInsRadio.BeginTransaction()
            sqlInsRadio.ExecuteBatch(strArray)
            sqlInsRadio.CommitTransaction()
            sqlInsRadio.CloseConnection()
        Catch ex As Exception
            ErrorLogger.ProcessExceptionAndLog(ex, errMsgToDisplay, StopOnErrors)
            MessageBox.Show(errMsgToDisplay, MsgTitle)
            ' Errors from rollback or close are swallowed so the first error's False result still
            ' comes back.
            Try
                sqlInsRadio.RollbackTransaction()
                sqlInsRadio.CloseConnection()
            Catch
            End Try
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Soft delete sets ACTIVE to 0 on rows matching cache, radio number and model. Zero matched
    ''' rows returns False, so a wrong radio# shows "not deleted" with no error text.
    ''' </summary>
    Private Function btn_delete_radio_from_db() As Boolean

        Dim RowsAffected As Integer
        Dim Sql As PageDataAccess
        Dim ErrormsgToDisplay As String = Nothing
        Dim sqls As String = "UPDATE RADIO SET ACTIVE = 0"
        sqls = sqls & ", CHNG_USER = '" & USERROLE_CACHE_OWNER & "'"
        sqls = sqls & " WHERE RADIO_CACHE = '" & Me.txtRadioCache.Text.Replace("'", "''") & "'"
        ' RADIO_NBR is compared as a quoted string here, while the add path inserts it as an
        ' integer.
        sqls = sqls & " AND RADIO_NBR = '" & Me.txtRadioNbr.Text.Replace("'", "''") & "'"
        sqls = sqls & " AND MODEL_CODE = " & index_of_sel_cache_code
        Sql = New PageDataAccess
        Try
            Sql.ExecuteNonQuery(sqls, RowsAffected)
            If RowsAffected = 0 Then
                Return False
            End If
        Catch ex As Exception
            ErrorLogger.ProcessExceptionAndLog(ex, ErrormsgToDisplay, StopOnErrors)
            MessageBox.Show(ErrormsgToDisplay, MsgTitle)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Like the delete, but without the radio-number filter, so it deactivates every radio with
    ''' this cache and model.
    ''' </summary>
    Private Function btn_inactivate_radio_in_db() As Boolean

        Dim RowsAffected As Integer
        Dim Sql As PageDataAccess
        Dim ErrormsgToDisplay As String = Nothing
        Dim sqls As String = "UPDATE RADIO SET ACTIVE = 0"
        sqls = sqls & ", CHNG_USER = '" & USERROLE_CACHE_OWNER & "'"
        sqls = sqls & " WHERE RADIO_CACHE = '" & Me.txtRadioCache.Text.Replace("'", "''") & "'"
        sqls = sqls & " AND MODEL_CODE = " & index_of_sel_cache_code
        Sql = New PageDataAccess
        Try
            Sql.ExecuteNonQuery(sqls, RowsAffected)
            If RowsAffected = 0 Then
                Return False
            End If
        Catch ex As Exception
            ErrorLogger.ProcessExceptionAndLog(ex, ErrormsgToDisplay, StopOnErrors)
            MessageBox.Show(ErrormsgToDisplay, MsgTitle)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' First looks up the radios with statement 12, using owner, current cache and model, and stops
    ''' with a message if none are found. Then, in one transaction, it writes a RADIO_HST row per
    ''' radio and updates them all to the new cache.
    ''' </summary>
    Private Function btn_transfer_radio_in_db() As Boolean 'transfer  existing radio
        Dim i As Integer
        ' Captured once, so every history row in a transfer gets the same TRANSFER_DT.
        Dim todaysDT As Date = Now
        Dim errMsg As String = Nothing
        Dim slSQLStatus As Integer
        ' A one-element array is reused for every statement because ExecuteBatch is passed an
        ' array.
        Dim SearchArray(0) As String
        Dim slq_obj As PageDataAccess
        Dim transferFailed As Boolean = False
        slq_obj = New PageDataAccess
        Try
            SearchArray(0) = slq_obj.GetStatement(12, USERROLE_CACHE_OWNER, Me.txtRadioCache.Text, CStr(index_of_sel_cache_code))
            radioSearchDS = slq_obj.FillDataSet(SearchArray(0))
            If radioSearchDS.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("No open radios with this cache and model.", MsgTitle)
                Return False
            End If
        Catch ex As Exception
            ErrorLogger.ProcessExceptionAndLog(ex, errMsg, StopOnErrors)
            MessageBox.Show(errMsg, MsgTitle)
            Return False
        End Try
        Try
            slq_obj.BeginTransaction()
            'run through ALL records with same cache 
            For i = 0 To radioSearchDS.Tables(0).Rows.Count - 1
                SearchArray(0) = "INSERT INTO RADIO_HST " _
                & "(MODEL_CODE,RADIO_NBR,RADIO_CACHE,NOTES,ACTIVE,CREATE_DT,CREATE_USER,PENDING_DELETION,CHNG_DT,CHNG_USER,MODALITY,TRANSFER_TO_CACHE,NOTES_2,MAC_ADDRESS,TRANSFER_DT) values ("
                SearchArray(0) = SearchArray(0) & radioSearchDS.Tables(0).Rows(i)("MODEL_CODE").ToString()
                SearchArray(0) = SearchArray(0) & ",?"
                SearchArray(0) = SearchArray(0) & ",?"
                SearchArray(0) = SearchArray(0) & ",?"
                SearchArray(0) = SearchArray(0) & ",'" & KILL_QUOTES(radioSearchDS.Tables(0).Rows(i)("ACTIVE").ToString()) & "'"
                SearchArray(0) = SearchArray(0) & ",'" & KILL_QUOTES(radioSearchDS.Tables(0).Rows(i)("CREATE_DT").ToString()) & "'"
                SearchArray(0) = SearchArray(0) & ",'" & KILL_QUOTES(radioSearchDS.Tables(0).Rows(i)("CREATE_USER").ToString()) & "'"
                ' A DBNull becomes the SQL NULL keyword. Any other value is appended unquoted.
                If IsDBNull(radioSearchDS.Tables(0).Rows(i)("PENDING_DELETION")) Then
                    SearchArray(0) = SearchArray(0) & ",NULL"
                Else
                    SearchArray(0) = SearchArray(0) & "," & radioSearchDS.Tables(0).Rows(i)("PENDING_DELETION")
                End If
                SearchArray(0) = SearchArray(0) & ",'" & KILL_QUOTES(radioSearchDS.Tables(0).Rows(i)("CHNG_DT").ToString()) & "'"
                SearchArray(0) = SearchArray(0) & ",'" & KILL_QUOTES(radioSearchDS.Tables(0).Rows(i)("CHNG_USER").ToString()) & "'"
                ' The five ? marks map in order to RADIO_NBR, RADIO_CACHE, NOTES, MODALITY and
                ' NOTES_2 passed to ExecuteBatch below.
                SearchArray(0) = SearchArray(0) & ",?"
                ' TRANSFER_TO_CACHE records the new cache, upper-cased, for each history row.
                SearchArray(0) = SearchArray(0) & ", '" & UCase(Me.txtRadioNbr.Text).Replace("'", "''") & "'"
                SearchArray(0) = SearchArray(0) & ",?"
                SearchArray(0) = SearchArray(0) & ",NULL"
                ' The date is concatenated in its default string form, so its format depends on
                ' the current culture.
                SearchArray(0) = SearchArray(0) & ",'" & todaysDT & "')"
                ' The radio's own texts go in as parameters, in the order of the ? marks above.
                With radioSearchDS.Tables(0).Rows(i)
                    ' A zero status only sets the flag. The loop goes on and the update still
                    ' runs, so with 3 radios and a failed second insert, all four statements run
                    ' before the rollback.
                    slSQLStatus = CInt(slq_obj.ExecuteBatch(SearchArray, Trim(.Item("RADIO_NBR").ToString()), .Item("RADIO_CACHE").ToString(), .Item("NOTES").ToString(), .Item("MODALITY").ToString(), .Item("NOTES_2")))
                End With
                If slSQLStatus = 0 Then
                    transferFailed = True
                End If
            Next

            ' Moves every radio with the old cache and model to the new cache. CHNG_DT comes from
            ' the server clock, unlike TRANSFER_DT.
            SearchArray(0) = "UPDATE RADIO SET RADIO_CACHE = '" & UCase(Me.txtRadioNbr.Text).Replace("'", "''") & "', CHNG_DT = GETDATE()"
            SearchArray(0) = SearchArray(0) & ", CHNG_USER = '" & USERROLE_CACHE_OWNER & "'"
            SearchArray(0) = SearchArray(0) & " WHERE RADIO_CACHE = '" & Me.txtRadioCache.Text.Replace("'", "''") & "'"
            SearchArray(0) = SearchArray(0) & " AND MODEL_CODE = " & index_of_sel_cache_code
            slSQLStatus = CInt(slq_obj.ExecuteBatch(SearchArray))
            If slSQLStatus = 0 Then
                transferFailed = True
            End If

            ' A zero status from any history insert or from the update rolls back everything, so
            ' history and the move commit together or not at all.
            If transferFailed Then
                slq_obj.RollbackTransaction()
                Return False
            End If
            slq_obj.CommitTransaction()

        Catch ex As Exception
            ErrorLogger.ProcessExceptionAndLog(ex, errMsg, StopOnErrors)
            MessageBox.Show(errMsg, MsgTitle)
            ' An exception after BeginTransaction also rolls back, so no partial history or
            ' partial move is kept.
            slq_obj.RollbackTransaction()
            Return False
        End Try
        Return True
    End Function
End Class
