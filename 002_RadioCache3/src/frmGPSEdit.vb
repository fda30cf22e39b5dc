''' <summary>
''' Edits one location record holding a name, latitude and longitude degrees and minutes, a radio
''' kit, a battery change date, a day count and comments, in one of three modes picked by
''' parmEditMode. The first mode shows only the create button. The other two first load the record
''' selected by parmID and the current location into text boxes, then show the save or delete
''' button. Each button handler checks the boxes where needed, builds SQL by joining decoded
''' fragments with box values, runs it through PageDataAccess and closes the form. Save and create
''' may also run a second statement that stores the battery change date for the location and record.
''' </summary>
Public Class frmGPSEdit
    ''' <summary>
    ''' Chooses the branch taken in frmGPSEdit_Load, so the caller must set it before the form
    ''' loads; a value matching none of the three cases leaves every action button hidden.
    ''' </summary>
    Public parmEditMode As String = StringResources.DecodeString(1981828974)
    ''' <summary>
    ''' Record key passed to GetStatement in loadGPSData; it is only read in the two modes that load
    ''' existing data.
    ''' </summary>
    Public parmID As Integer = 0
    ''' <summary>
    ''' Filled by loadGPSData and read by loadDataIntoControls, which is why the load handler always
    ''' calls them in that order.
    ''' </summary>
    Dim dsGPS As DataSet

    Private Sub frmGPSEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' based on mode change appropriate comtrols
        Select Case parmEditMode
            ' Create mode needs no existing data, so nothing is loaded and the boxes start empty.
            Case StringResources.DecodeString(1981828577)
                CreateButton.Visible = True
            ' Save and delete modes both show the stored values first, so the user sees the record
            ' before changing or removing it.
            Case StringResources.DecodeString(1981828601)
                SaveButton.Visible = True
                loadGPSData()
                loadDataIntoControls()
            Case StringResources.DecodeString(1981831275)
                DeleteButton.Visible = True
                loadGPSData()
                loadDataIntoControls()
        End Select
    End Sub

    ''' <summary>
    ''' Closes without writing anything, so edits in the boxes are discarded.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fetches the record for parmID within the current location (AppState._mw_LocID) into dsGPS,
    ''' using statement number 3 from PageDataAccess.GetStatement with an empty final argument.
    ''' </summary>
    Private Sub loadGPSData()
        Dim sqlSelect As String
        Dim ie As New PageDataAccess
        Try
            sqlSelect = ie.GetStatement(3, AppState._mw_LocID, parmID.ToString, "")
            dsGPS = ie.FillDataSet(sqlSelect)
        Catch ex As Exception
            ' The error logger gets msg and fills in the text shown in the message box, which uses
            ' the shared caption.
            Dim msg As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, msg, AppState.bcLOGUSERERRORS)
            MessageBox.Show(msg, AppState.cmMSGCAPTSPP)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the first table into the boxes by column position: column 0 is the
    ''' id, and columns 2 to 10 fill the remaining boxes in order. Column 1 goes to no box. There
    ''' must be at least one row, or Rows(0) throws.
    ''' </summary>
    Private Sub loadDataIntoControls()
        IdTextBox.Text = dsGPS.Tables(0).Rows(0)(0).ToString
        NameTextBox.Text = dsGPS.Tables(0).Rows(0)(2).ToString
        LatDegTextBox.Text = dsGPS.Tables(0).Rows(0)(3).ToString
        LatMinTextBox.Text = dsGPS.Tables(0).Rows(0)(4).ToString
        LongDegTextBox.Text = dsGPS.Tables(0).Rows(0)(5).ToString
        LongMinTextBox.Text = dsGPS.Tables(0).Rows(0)(6).ToString
        RadioKitTextBox.Text = dsGPS.Tables(0).Rows(0)(7).ToString
        BatteryChangeDateTextBox.Text = dsGPS.Tables(0).Rows(0)(8).ToString
        DaysTextBox.Text = dsGPS.Tables(0).Rows(0)(9).ToString
        CommentsTextBox.Text = dsGPS.Tables(0).Rows(0)(10).ToString
    End Sub
    ''' <summary>
    ''' Writes the boxes back to the existing record, then may also write a battery change
    ''' statement. Each failed check shows a message and leaves the form open. Once the statements
    ''' start, the form closes whether they succeed or fail.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim sqlInsert As String
        Dim sqlSelect As String
        Dim dsLocation As DataSet
        Dim ID As Integer = 0
        Dim LonTotDegrees As Double

        Try
            ' The numeric checks use And, so IsNumeric runs even on empty text; an empty box is
            ' accepted because of the length test.
            If LatDegTextBox.Text.Length > 0 And Not IsNumeric(LatDegTextBox.Text) Then
                MessageBox.Show("Longitude Min must be numeric or blank.")
                Exit Sub
            End If

            If LatMinTextBox.Text.Length > 0 And Not IsNumeric(LatMinTextBox.Text) Then
                MessageBox.Show("Radio Kit must be numeric or blank.")
                Exit Sub
            End If

            ' Minutes are converted to Double and must be below 60: 59.75 passes and 60 is
            ' rejected. This runs only after IsNumeric has passed, so the conversion cannot fail
            ' here.
            If LatMinTextBox.Text.Length > 0 Then
                LonTotDegrees = LatMinTextBox.Text
                If LonTotDegrees >= 60 Then
                    MessageBox.Show("LonMin >= 60. LonMin must be less than 60 whole min and fractional minutes represented as decimal.")
                    Exit Sub
                End If
            End If

            If LongDegTextBox.Text.Length > 0 And Not IsNumeric(LongDegTextBox.Text) Then
                MessageBox.Show("Longitude Deg must be numeric or blank.")
                Exit Sub
            End If

            If LongMinTextBox.Text.Length > 0 And Not IsNumeric(LongMinTextBox.Text) Then
                MessageBox.Show("NbrDays must be numeric or blank.")
                Exit Sub
            End If

            ' Same limit for the second minutes box: 45.5 passes and 60.0 is rejected.
            If LongMinTextBox.Text.Length > 0 Then
                LonTotDegrees = LongMinTextBox.Text
                If LonTotDegrees >= 60 Then
                    MessageBox.Show("Num Days >= 60. Must be full days from last battery change.")
                    Exit Sub
                End If
            End If

            ' AndAlso means IsDate runs only for non-empty text, so a blank date is allowed and
            ' later takes the empty-date branch.
            If BatteryChangeDateTextBox.Text.Length > 0 AndAlso Not IsDate(BatteryChangeDateTextBox.Text) Then
                MessageBox.Show("Date of last battery change must be MM/DD/YYYY. ")
                Exit Sub
            End If

            If DaysTextBox.Text.Length > 0 And Not IsNumeric(DaysTextBox.Text) Then
                MessageBox.Show("NbrDays must be numeric or blank.")
                Exit Sub
            End If

            ' The name, radio kit and comments go through AppState.EscapeSql. Numeric boxes are
            ' appended as typed, because they have already passed IsNumeric, and each empty box
            ' gets its own fixed fragment.
            sqlInsert = StringResources.DecodeString(1981827895) & AppState.EscapeSql(NameTextBox.Text) & StringResources.DecodeString(1981830652)
            If LatDegTextBox.Text.Length > 0 Then
                sqlInsert &= StringResources.DecodeString(1981828062) & LatDegTextBox.Text
            Else
                sqlInsert &= StringResources.DecodeString(1981828080)
            End If
            If LatMinTextBox.Text.Length > 0 Then
                sqlInsert &= StringResources.DecodeString(1981827974) & LatMinTextBox.Text
            Else
                sqlInsert &= StringResources.DecodeString(1981827992)
            End If
            If LongDegTextBox.Text.Length > 0 Then
                sqlInsert &= StringResources.DecodeString(1981828014) & LongDegTextBox.Text
            Else
                sqlInsert &= StringResources.DecodeString(1981827651)
            End If
            If LongMinTextBox.Text.Length > 0 Then
                sqlInsert &= StringResources.DecodeString(1981827672) & LongMinTextBox.Text
            Else
                sqlInsert &= StringResources.DecodeString(1981827693)
            End If
            sqlInsert &= StringResources.DecodeString(1981827586) & AppState.EscapeSql(RadioKitTextBox.Text) & StringResources.DecodeString(1981830652)
            ' A blank date or day count uses a separate fragment, so the empty text is never
            ' placed in the statement.
            If BatteryChangeDateTextBox.Text.Length = 0 Then
                sqlInsert &= StringResources.DecodeString(1981827602)
            Else
                sqlInsert &= StringResources.DecodeString(1981827635) & BatteryChangeDateTextBox.Text & StringResources.DecodeString(1981830652)
            End If
            If DaysTextBox.Text.Length = 0 Then
                sqlInsert &= StringResources.DecodeString(1981827791)
            Else
                sqlInsert &= StringResources.DecodeString(1981827820) & DaysTextBox.Text
            End If
            sqlInsert &= StringResources.DecodeString(1981827721) & AppState.EscapeSql(CommentsTextBox.Text) & StringResources.DecodeString(1981830652)
            ' The record is matched by the id shown in IdTextBox, which loadDataIntoControls
            ' filled from column 0.
            sqlInsert &= StringResources.DecodeString(1981827739) & IdTextBox.Text

            Dim ie As New PageDataAccess
            sqlSelect = StringResources.DecodeString(1981827754) & IdTextBox.Text

            ' The current row is read before the update runs, so dsLocation still holds the old
            ' BattChgDt for the comparison below. Swapping these two calls would compare the new
            ' value with itself.
            dsLocation = ie.FillDataSet(sqlSelect)
            ie.ExecuteNonQuery(sqlInsert, ID)

            ' The extra statement runs when the stored date is null or the box is blank, joining
            ' the location, either the date or an empty-value fragment, and the record id.
            If IsDBNull(dsLocation.Tables(0).Rows(0)("BattChgDt")) Or BatteryChangeDateTextBox.Text.Length = 0 Then
                Dim sqlBatChgDate As String = StringResources.DecodeString(1981826332)
                sqlBatChgDate &= AppState._mw_LocID & StringResources.DecodeString(1981830532)
                If BatteryChangeDateTextBox.Text.Length = 0 Then
                    sqlBatChgDate &= StringResources.DecodeString(1981826540)
                Else
                    sqlBatChgDate &= StringResources.DecodeString(1981830652) & BatteryChangeDateTextBox.Text & StringResources.DecodeString(1981826552)
                End If
                sqlBatChgDate &= IdTextBox.Text & StringResources.DecodeString(1981830540)
                ie.ExecuteNonQuery(sqlBatChgDate, ID)
            Else
                ' When both the stored and typed dates exist, the statement runs only if they
                ' differ; equal values skip it.
                If dsLocation.Tables(0).Rows(0)("BattChgDt") <> BatteryChangeDateTextBox.Text Then
                    Dim sqlBatChgDate As String = StringResources.DecodeString(1981826332)
                    sqlBatChgDate &= AppState._mw_LocID & StringResources.DecodeString(1981830532)
                    If BatteryChangeDateTextBox.Text.Length = 0 Then
                        sqlBatChgDate &= StringResources.DecodeString(1981826540)
                    Else
                        sqlBatChgDate &= StringResources.DecodeString(1981830652) & BatteryChangeDateTextBox.Text & StringResources.DecodeString(1981826552)
                    End If
                    sqlBatChgDate &= IdTextBox.Text & StringResources.DecodeString(1981830540)
                    ie.ExecuteNonQuery(sqlBatChgDate, ID)
                End If
            End If

            ' Reached only when every statement succeeded; the Catch closes the form too, after
            ' showing the error.
            Me.Close()

        Catch ex As Exception
            Dim msg As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, msg, AppState.bcLOGUSERERRORS)
            MessageBox.Show(msg, AppState.cmMSGCAPTSPP)
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a new record. Unlike save, this handler also requires a name.
    ''' </summary>
    Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateButton.Click
        ' make sure id is text
        ' create the update sql and execute
        Dim LonTotDegrees As Double
        Dim ID As Integer = 0
        Dim sqlSave As String
        Dim msg As String = Nothing
        Try
            If NameTextBox.Text.Length = 0 Then
                MessageBox.Show("Please enter a name.", AppState.cmMSGCAPTSPP)
                Exit Sub
            End If
            If LatDegTextBox.Text.Length > 0 And Not IsNumeric(LatDegTextBox.Text) Then
                MessageBox.Show("Longitude Min must be numeric or blank.")
                Exit Sub
            End If
            If LatMinTextBox.Text.Length > 0 And Not IsNumeric(LatMinTextBox.Text) Then
                MessageBox.Show("Longitude Min must be numeric or blank.")
                Exit Sub
            End If

            ' Same under-60 limit on minutes as in save: 30 passes and 75 is rejected.
            If LatMinTextBox.Text.Length > 0 Then
                LonTotDegrees = LatMinTextBox.Text
                If LonTotDegrees >= 60 Then
                    MessageBox.Show("LonMin >= 60. LonMin must be less than 60 whole min and fractional minutes represented as decimal.")
                    Exit Sub
                End If
            End If

            If LongDegTextBox.Text.Length > 0 And Not IsNumeric(LongDegTextBox.Text) Then
                MessageBox.Show("Longitude Deg must be numeric or blank.")
                Exit Sub
            End If

            If LongMinTextBox.Text.Length > 0 And Not IsNumeric(LongMinTextBox.Text) Then
                MessageBox.Show("LonMin must be numeric or blank.")
                Exit Sub
            End If

            If LongMinTextBox.Text.Length > 0 Then
                LonTotDegrees = LongMinTextBox.Text
                If LonTotDegrees >= 60 Then
                    MessageBox.Show("Num Days >= 60. Must be full days from last battery change.")
                    Exit Sub
                End If
            End If

            If BatteryChangeDateTextBox.Text.Length > 0 AndAlso Not IsDate(BatteryChangeDateTextBox.Text) Then
                MessageBox.Show("Date of last battery change must be MM/DD/YYYY. ")
                Exit Sub
            End If

            If DaysTextBox.Text.Length > 0 And Not IsNumeric(DaysTextBox.Text) Then
                MessageBox.Show("NbrDays must be numeric or blank.")
                Exit Sub
            End If

            ' The insert is built in column order: name, location, the four coordinate values (or
            ' an empty-value fragment for each blank box), then radio kit, date, days and
            ' comments.
            sqlSave = StringResources.DecodeString(1981826128)
            sqlSave &= StringResources.DecodeString(1981826052)
            sqlSave &= StringResources.DecodeString(1981826081)
            sqlSave &= StringResources.DecodeString(1981826108)
            sqlSave &= StringResources.DecodeString(1981830652) & AppState.EscapeSql(NameTextBox.Text) & StringResources.DecodeString(1981826552)
            sqlSave &= AppState._mw_LocID & StringResources.DecodeString(1981830532)
            If LatDegTextBox.Text.Length > 0 Then
                sqlSave &= LatDegTextBox.Text & StringResources.DecodeString(1981830532)
            Else
                sqlSave &= StringResources.DecodeString(1981826540)
            End If
            If LatMinTextBox.Text.Length > 0 Then
                sqlSave &= LatMinTextBox.Text & StringResources.DecodeString(1981830532)
            Else
                sqlSave &= StringResources.DecodeString(1981826540)
            End If
            If LongDegTextBox.Text.Length > 0 Then
                sqlSave &= LongDegTextBox.Text & StringResources.DecodeString(1981830532)
            Else
                sqlSave &= StringResources.DecodeString(1981826540)
            End If
            If LongMinTextBox.Text.Length > 0 Then
                sqlSave &= LongMinTextBox.Text & StringResources.DecodeString(1981830532)
            Else
                sqlSave &= StringResources.DecodeString(1981826540)
            End If
            sqlSave &= StringResources.DecodeString(1981830652) & AppState.EscapeSql(RadioKitTextBox.Text) & StringResources.DecodeString(1981830652)
            If BatteryChangeDateTextBox.Text.Length = 0 Then
                sqlSave &= StringResources.DecodeString(1981831161)
            Else
                sqlSave &= StringResources.DecodeString(1981830645) & BatteryChangeDateTextBox.Text & StringResources.DecodeString(1981830652)
                ' msg is reused here as the text of a second, battery change statement, built only
                ' when a date was given. It stays Nothing otherwise.
                msg = StringResources.DecodeString(1981826332)
                msg &= AppState._mw_LocID & StringResources.DecodeString(1981830532)
                msg &= StringResources.DecodeString(1981830652) & BatteryChangeDateTextBox.Text & StringResources.DecodeString(1981826552)
            End If
            If DaysTextBox.Text.Length = 0 Then
                sqlSave &= StringResources.DecodeString(1981831161)
            Else
                sqlSave &= StringResources.DecodeString(1981830645) & DaysTextBox.Text & StringResources.DecodeString(1981830652)
            End If
            sqlSave &= StringResources.DecodeString(1981830645) & AppState.EscapeSql(CommentsTextBox.Text) & StringResources.DecodeString(1981830751)
            Dim ie As New PageDataAccess
            ie.ExecuteNonQuery(sqlSave, ID)
            ' In VB a string compared with Nothing is compared as empty, so this branch is skipped
            ' when no date was entered.
            If msg <> Nothing Then
                Dim sqlSelect As String = StringResources.DecodeString(1981826179) & AppState._mw_LocID
                ' The new record's integer key is fetched by a query on the current location after
                ' the insert. It is appended to complete the battery statement, which therefore
                ' must run after the insert.
                Dim WaterID As Integer = ie.QueryInt(sqlSelect)
                msg &= WaterID.ToString & StringResources.DecodeString(1981830540)
                ie.ExecuteNonQuery(msg, ID)
            End If

            Me.Close()

        Catch ex As Exception
            Dim msg1 As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, msg1, AppState.bcLOGUSERERRORS)
            MessageBox.Show(msg1, AppState.cmMSGCAPTSPP)
            Me.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the record whose id is in IdTextBox.
    ''' </summary>
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        Dim ID As Integer

        Try
            Dim sqlDelete As String = StringResources.DecodeString(1981826885) & IdTextBox.Text
            Dim ie As New PageDataAccess
            ie.ExecuteNonQuery(sqlDelete, ID)

        Catch ex As Exception
            Dim msg1 As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, msg1, AppState.bcLOGUSERERRORS)
            MessageBox.Show(msg1, AppState.cmMSGCAPTSPP)
        End Try
        ' Close sits outside the Try, so the form closes whether the delete succeeded or failed.
        Me.Close()

    End Sub

End Class
