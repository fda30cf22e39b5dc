''' <summary>
''' Lets the user tick radio types to print and returns the choice through SelectedRadioTypes, which
''' this form reads and writes but does not declare. Load fills a grid from Radio_Type and puts a
''' checkbox column in front. Print gathers the hidden column 2 value of each ticked row into a
''' parenthesised, comma-separated list and closes the form. Cancel closes the form and leaves the
''' value as load set it.
''' </summary>
Public Class frmPrintRadioTypeSelection

    Dim MyDataSet As DataSet

    Dim MydaRadioType As New PageDataAccess


    Private Sub frmPrintRadioTypeSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strSql As String = "Select 0 AS Print_Flag, Radio_Type_ID, Description, In_Use FROM dbo.Radio_Type ORDER BY Description"

        Try
            ' Cleared first so that cancelling, or a load that fails, leaves no selection from an
            ' earlier use of the form.
            SelectedRadioTypes = Nothing
            Me.MyDataSet = MydaRadioType.FillDataSet(strSql)
            ' The unbound checkbox column is inserted before binding so that it sits at index 0,
            ' which the Print handler reads as the tick for each row.
            DgRadioType.Columns.Insert(0, New DataGridViewCheckBoxColumn)

            DgRadioType.DataSource = MyDataSet
            DgRadioType.DataMember = MyDataSet.Tables(0).TableName

            DgRadioType.Columns(0).HeaderText = "Print?"
            DgRadioType.Columns(1).Width = 300
            DgRadioType.Columns(2).Visible = False

        Catch ex As Exception
            Dim MsgStr As String = Nothing
            AppState.ErrorLogger.ProcessExceptionAndLog(ex, MsgStr, Msg_Caption)
            MessageBox.Show(MsgStr, AppName)
        End Try


    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click

        SelectedRadioTypes = Nothing

        For r As Integer = 0 To DgRadioType.RowCount - 1
            If DgRadioType.Rows(r).Cells(0).Value Then
                SelectedRadioTypes = SelectedRadioTypes & DgRadioType.Rows(r).Cells(2).Value & ","
            End If
        Next

        ' With no row ticked, the value stays Nothing. Otherwise the trailing comma is dropped and
        ' the list is wrapped, so ticked values 3 and 7 turn "3,7," into "(3,7)".
        If SelectedRadioTypes = Nothing Then

        Else
            SelectedRadioTypes = SelectedRadioTypes.Substring(0, SelectedRadioTypes.Length - 1)

            SelectedRadioTypes = "(" & SelectedRadioTypes & ")"
        End If


        Me.Close()

    End Sub


End Class
