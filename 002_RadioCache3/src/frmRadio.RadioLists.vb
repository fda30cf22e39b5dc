' Builds a form's lookup lists and keeps its text boxes on a shared binding source. On load, the
' form binds its entry fields to MainBindingSource, and FillRadioDataset later points that source
' at the first table of RadioDataSet. View 0 refills RadioDataSet and feeds cboProducts, whose
' index is used directly as the binding position. Other views fill _cacheDataSet for the drop-down
' lists, and each list keeps a parallel key list for jumping the binding source to a matching row.
' The drop-down lists are rebuilt every time they open.
Option Explicit On
Imports DORSARA
Partial Public Class frmRadio
    Inherits System.Windows.Forms.Form

    Private Sub btn_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Call ShowIncidentForm()
            ' Each field binds the same property to its own column of MainBindingSource, with
            ' formatting enabled. Load runs once per form, so each control gets this binding once;
            ' a second binding for the same property would make Add throw.
            txt_JobNo.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981830873), True))
            CityTextBox.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981830721), True))
            txt_Client.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834825), True))
            txt_UnitNo.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981830931), True))
            txt_StyleID.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834840), True))
            txt_Serial.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981829445), True))
            txt_End.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981829478), True))
            txtSorting2.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981829386), True))
            Address2TextBox.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834857), True))
            PostalCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834873), True))
            StateProvinceTextBox.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834758), True))
            txt_phone4.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834770), True))
            txt_MailCode.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834791), True))
            txt_phone3.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834808), True))
            txt_phone2.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981834949), True))
            txt_phone1.DataBindings.Add(New System.Windows.Forms.Binding(StringResources.DecodeString(1981835196), MainBindingSource, StringResources.DecodeString(1981829845), True))

        Catch ex As Exception
            ' ProcessExceptionAndLog fills msg, which is then shown to the user; the same catch
            ' pattern appears in every method here, so failures never propagate to callers.
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, DESIGN_MODE)
            MessageBox.Show(msg, CONSTANT_MSG_TITLE)
        End Try
    End Sub

    Private Sub FillRadioDataset(ByVal View As Integer)
        Dim Obj_SQL As New PageDataAccess
        Try

            ' The same SQL_FILTER and empty arguments go to GetStatement for every view, so only
            ' the view number changes the query.
            Dim Sql As String = Obj_SQL.GetStatement(View, SQL_FILTER, String.Empty, String.Empty)
            Select Case View
                Case Is = 0
                    RadioDataSet = Obj_SQL.FillDataSet(Sql)
                ' Any view other than 0 fills only _cacheDataSet and leaves RadioDataSet, and so
                ' the bound fields, as they were.
                Case Else
                    _cacheDataSet = Obj_SQL.FillDataSet(Sql)
            End Select
            ' The binding source is always repointed at RadioDataSet, even after a cache fill. If
            ' RadioDataSet is still Nothing, the next line throws and is caught here, but
            ' _cacheDataSet has already been filled, so the caller goes on using it.
            MainBindingSource.DataSource = RadioDataSet
            MainBindingSource.DataMember = RadioDataSet.Tables(0).TableName
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, DESIGN_MODE)
            MessageBox.Show(msg, CONSTANT_MSG_TITLE)
        End Try
    End Sub
    Private Sub FillRadioGrid()
        Dim I As Integer
        Dim Data As String

        Try
            ' A view 0 refill replaces RadioDataSet before the list is rebuilt, so the combo and
            ' the bound rows come from the same query.
            Call FillRadioDataset(0)

            cboProducts.Items.Clear()


            ' Each row adds exactly one item, in row order, with no skipping. That keeps item
            ' index equal to row index, which RadioGrid_Click depends on.
            For I = 0 To RadioDataSet.Tables(0).Rows.Count - 1
                Data = RadioDataSet.Tables(0).Rows(I).Item(2) & StringResources.DecodeString(1981834964) & RadioDataSet.Tables(0).Rows(I).Item(3) & StringResources.DecodeString(1981841146) & RadioDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106))

                ' The second named column is added only when the first one holds a value. Either
                ' way the row still produces its item.
                If Not IsDBNull(RadioDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106))) Then
                    Data &= StringResources.DecodeString(1981834972) & RadioDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830962))
                End If
                cboProducts.Items.Add(Data)
            Next I
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, DESIGN_MODE)
            MessageBox.Show(msg, CONSTANT_MSG_TITLE)
        End Try
    End Sub
    Private Sub FillRadioBy_Ename()
        Dim I As Integer
        Dim Data As String

        Try
            Call FillRadioDataset(1)

            ' Clearing Text and Items can raise SelectedIndexChanged with index -1, which the
            ' handler for cboClient ignores.
            cboClient.Text = Nothing
            cboClient.Items.Clear()

            ' EnameKeys runs parallel to the list being filled. Entry i holds the key for item i,
            ' so the two must be cleared and added to together, or every later lookup will be
            ' offset.
            EnameKeys.Clear()

            ' Only rows whose named column is not DBNull become items, so item count can be lower
            ' than row count.
            For I = 0 To _cacheDataSet.Tables(0).Rows.Count - 1
                If Not IsDBNull(_cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106))) Then
                    Data = _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106)) & StringResources.DecodeString(1981834972) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830962))
                    Data &= StringResources.DecodeString(1981834983) & _cacheDataSet.Tables(0).Rows(I).Item(2) & StringResources.DecodeString(1981834964) & _cacheDataSet.Tables(0).Rows(I).Item(3)
                    cboClient.Items.Add(Data)
                    ' This is added only for rows that pass the null check above. That keeps it
                    ' aligned with cboClient even though the item index no longer equals the
                    ' row index. For example, if row 1 is skipped, row 2 becomes item 1 and key 1.
                    EnameKeys.Add(_cacheDataSet.Tables(0).Rows(I).Item(0))
                End If
            Next I
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, DESIGN_MODE)
            MessageBox.Show(msg, CONSTANT_MSG_TITLE)
        End Try
    End Sub
    Private Sub FillRadioBy_ProgramName() Handles cboUserStamp.DropDown
        Dim I As Integer
        Dim Data As String

        Try
            ' View 5 is queried again on every drop-down, so the list always reflects the current
            ' data rather than a saved copy.
            Call FillRadioDataset(5)

            cboUserStamp.Items.Clear()
            ' RadioKeys is shared with FillRadioBy_StationName. Each fill clears it, so it matches
            ' whichever of the two lists was opened last.
            RadioKeys.Clear()

            For I = 0 To _cacheDataSet.Tables(0).Rows.Count - 1
                ' The null check skips rows just as in FillRadioBy_Ename, and the key is added in
                ' the same branch, so RadioKeys stays aligned with cboUserStamp items.
                If Not IsDBNull(_cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106))) Then
                    Data = _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831123)) & StringResources.DecodeString(1981834964) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831140)) & StringResources.DecodeString(1981834993) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106)) & StringResources.DecodeString(1981834972) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830962))
                    Data &= StringResources.DecodeString(1981834983) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830912)) & StringResources.DecodeString(1981834964) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830931))

                    cboUserStamp.Items.Add(Data)
                    RadioKeys.Add(_cacheDataSet.Tables(0).Rows(I).Item(0))
                End If
            Next I
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, DESIGN_MODE)
            MessageBox.Show(msg, CONSTANT_MSG_TITLE)
        End Try
    End Sub

    Private Sub FillRadioBy_StationName() Handles cbo_Sortquestion.DropDown
        Dim I As Integer
        Dim Data As String

        Try
            ' View 6 fills _cacheDataSet, replacing whatever an earlier view put there.
            Call FillRadioDataset(6)

            cbo_Sortquestion.Items.Clear()
            RadioKeys.Clear()

            ' There is no null check here, so every row gives one item and one key. Item index
            ' equals row index: with 4 rows, items 0 to 3 match keys 0 to 3.
            For I = 0 To _cacheDataSet.Tables(0).Rows.Count - 1

                Data = _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981829445)) & StringResources.DecodeString(1981834993) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981831106)) & StringResources.DecodeString(1981834972) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830962))
                Data &= StringResources.DecodeString(1981834983) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830912)) & StringResources.DecodeString(1981834964) & _cacheDataSet.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830931))
                cbo_Sortquestion.Items.Add(Data)
                RadioKeys.Add(_cacheDataSet.Tables(0).Rows(I).Item(0))
            Next I
        Catch ex As Exception
            Dim msg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, msg, DESIGN_MODE)
            MessageBox.Show(msg, CONSTANT_MSG_TITLE)
        End Try
    End Sub

    ''' <summary>
    ''' This rebuilds cboProducts from a fresh view 0 query, which also rebinds the entry fields.
    ''' </summary>
    Private Sub MenuView_Program_DateStation(sender As Object, e As EventArgs) Handles GridToolStripMenuItem.Click
        ' The binding source is repointed at the new RadioDataSet, so the bound fields show the
        ' fresh rows.
        Call FillRadioGrid()
    End Sub

    ''' <summary>
    ''' This mapping holds only while the binding source lists rows in table order, because Position
    ''' counts entries in that list.
    ''' </summary>
    Private Sub RadioGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProducts.SelectedIndexChanged
        ' cboProducts gets one item per row of RadioDataSet, in row order, so its index is used
        ' directly as the binding position without a key lookup.
        MainBindingSource.Position = cboProducts.SelectedIndex
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs when the cboClient list opens, so cboClient and
    ''' EnameKeys are rebuilt from a fresh view 1 query each time.
    ''' </summary>
    Private Sub cmbEname_List_SelectIndexChanged(sender As Object, e As EventArgs) Handles cboClient.DropDown
        Call FillRadioBy_Ename()
    End Sub

    ''' <summary>
    ''' The key comes from _cacheDataSet, but Find searches the list bound to RadioDataSet, in the
    ''' same column that txt_JobNo is bound to.
    ''' </summary>
    Private Sub cmbEname_List_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClient.SelectedIndexChanged
        If cboClient.SelectedIndex = -1 Then Exit Sub
        ' EnameKeys holds the keys of cboClient alone, so the other lists' fills leave it as
        ' it is. Find returns -1 when no row has the key.
        MainBindingSource.Position = MainBindingSource.Find(StringResources.DecodeString(1981830873), EnameKeys(cboClient.SelectedIndex))
    End Sub
End Class
