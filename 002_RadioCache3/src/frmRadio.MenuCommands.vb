Imports System
Imports System.Data
Imports System.Windows.Forms

Partial Public Class frmRadio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs two statements in order through one PageDataAccess. The first ends with txt_JobNo's
    ''' text. The second combines DbId, several boxes, one column of the current record and TP. The
    ''' records are read again only after both have run, and any failure goes to the logger and a
    ''' message box.
    ''' </summary>
    Private Sub SaveReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEnteryToClientHistoryLogToolStripMenuItem.Click
        Dim TP As DateTime
        ' Captured once, so both time values in the second statement are the same instant.
        TP = Now

        Dim SY As New PageDataAccess
        Dim RetCode As Integer

        Try

            Dim Sql As String = StringResources.DecodeString(1981815102)
            Sql &= StringResources.DecodeString(1981815269)
            Sql &= StringResources.DecodeString(1981815295)
            Sql = Sql & StringResources.DecodeString(1981827739) & txt_JobNo.Text
            SY.ExecuteNonQuery(Sql, RetCode)

            Sql = StringResources.DecodeString(1981815195)
            Sql &= DbId
            Sql = Sql & StringResources.DecodeString(1981830645) & txt_Client.Text & StringResources.DecodeString(1981830652)
            Sql = Sql & StringResources.DecodeString(1981830645) & txt_UnitNo.Text & StringResources.DecodeString(1981830652)
            ' MainBindingSource.Position is used as a row index into RadioDataSet.Tables(0). That
            ' holds only while the binding source shows the table's rows in their stored order,
            ' unsorted and unfiltered.
            Sql = Sql & StringResources.DecodeString(1981830645) & RadioDataSet.Tables(0).Rows(MainBindingSource.Position).Item(4) & StringResources.DecodeString(1981830652)
            Sql = Sql & StringResources.DecodeString(1981830645) & txt_Serial.Text & StringResources.DecodeString(1981830652)
            Sql = Sql & StringResources.DecodeString(1981830645) & txt_End.Text & StringResources.DecodeString(1981830652)
            Sql &= StringResources.DecodeString(1981833816)
            ' TP becomes text through concatenation, so its form follows the current culture's
            ' date and time format.
            Sql = Sql & StringResources.DecodeString(1981830645) & TP & StringResources.DecodeString(1981830652)
            Sql &= StringResources.DecodeString(1981814836)
            Sql = Sql & StringResources.DecodeString(1981830645) & TP & StringResources.DecodeString(1981830751)
            SY.ExecuteNonQuery(Sql, RetCode)

            FillRadioDataset(0)
        Catch ex As Exception
            Dim ErrorMsg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, ErrorMsg, AppFolder)
            MessageBox.Show(ErrorMsg, AppName)
        End Try

    End Sub

    ''' <summary>
    ''' frmOpenDB is shown before this window closes, so one form stays open and the program keeps
    ''' running. frmOpenDB opens a new frmRadio when it is done.
    ''' </summary>
    Private Sub ShowOpenDb(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7_3.Click
        Dim frm As New frmOpenDB
        frm.Show()
        Me.Close()
    End Sub

    Private Sub ShowAbout(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9_5.Click

        Dim Msg As String = StringResources.DecodeString(1981814988) & AppVersion & StringResources.DecodeString(1981815003)
        Msg = Msg & StringResources.DecodeString(1981815012) & AppCopyright
        MessageBox.Show(Msg, AppName)

    End Sub

    Private Sub ExitApp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Exit.Click
        QuitProgram()
    End Sub

    ''' <summary>
    ''' Lists the records for the current DbId in one message. With no rows it shows a notice and
    ''' stops; otherwise each row adds three named columns to the heading held in Msg.
    ''' </summary>
    Private Sub ShowRecords(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioToolStripMenuItem.Click
        Dim I As Integer
        Dim Ds As DataSet
        Dim Msg As String, Sql As String
        Dim S As New PageDataAccess
        Msg = StringResources.DecodeString(1981815028)

        Try
            Sql = StringResources.DecodeString(1981814932) & DbId & StringResources.DecodeString(1981815773)
            Ds = S.FillDataSet(Sql)
            If Ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show(StringResources.DecodeString(1981815365), AppName)
                Exit Sub
            End If
            For I = 0 To Ds.Tables(0).Rows.Count - 1
                ' Each row appends three values, with one separator between them and another after
                ' them, so every row joins the same message box.
                Msg = Msg & Ds.Tables(0).Rows(I).Item(StringResources.DecodeString(1981815388)) & StringResources.DecodeString(1981815402) & Ds.Tables(0).Rows(I).Item(StringResources.DecodeString(1981815412)) & StringResources.DecodeString(1981815402) & Ds.Tables(0).Rows(I).Item(StringResources.DecodeString(1981830049)) & StringResources.DecodeString(1981828952)
            Next
            MessageBox.Show(Msg, AppName)
        Catch ex As Exception
            Dim ErrorMsg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, ErrorMsg, AppFolder)
            MessageBox.Show(ErrorMsg, AppName)
        End Try
    End Sub

    Private Sub ClearLog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7_1.Click
        ClearErrorLog()
    End Sub

    Private Sub ConfirmRestart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9_12.Click
        Dim Answer As Integer
        Dim Msg As String = StringResources.DecodeString(1981815298)
        Msg &= StringResources.DecodeString(1981815357)
        Msg &= StringResources.DecodeString(1981815475)
        ' The DialogResult is kept as an Integer. Only No stops here; Yes goes on to the restart.
        Answer = MessageBox.Show(Msg, AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If Answer = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' A path under AppFolder is started, then End stops this process at once, without the
        ' usual closing of its forms.
        Process.Start(AppFolder & StringResources.DecodeString(1981814096))
        End
    End Sub

    Private Sub ResetLicense(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9_11.Click
        ResetRegistration()
    End Sub

    Private Sub ShowSearchHistory(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8_3.Click
        Dim S As frmSearchHistory
        S = New frmSearchHistory
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called once
        ' it returns.
        S.ShowDialog()
        S.Dispose()
        S = Nothing
    End Sub

    Private Sub ShowRadioSummary(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8_4.Click
        Dim S As New frmRadioSummary
        S.ShowDialog()
        S.Dispose()
        S = Nothing
    End Sub

    Private Sub SaveSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_14.Click
        ' The eight fields go into AppState's module fields, which outlive this window. A copy
        ' saved here can therefore be pasted into a frmRadio opened later, for instance after Open
        ' Database.
        SortField = Address2TextBox.Text
        SortModel = PostalCodeTextBox.Text
        SortSerialNo = StateProvinceTextBox.Text
        SortCustomerRef = txt_phone4.Text
        If txt_MailCode.Text = String.Empty Then
            AmountPaid = 0
        Else
            ' The text converts implicitly to Decimal. Text that is not a number throws here,
            ' after the four fields above have already been copied.
            AmountPaid = txt_MailCode.Text
        End If
        SortDatePurchased = txt_phone3.Text
        SortSupplier = txt_phone2.Text
        SortNotes = txt_phone1.Text

    End Sub

    Private Sub LoadSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_15.Click
        ' Comparing a String with Nothing by = also matches the empty string. A copy saved while
        ' PostalCodeTextBox was empty is therefore refused as if no copy existed.
        If SortModel = Nothing Then
            MessageBox.Show("Make a copy first using <Save a copy>", AppName)
            Exit Sub
        End If
        Address2TextBox.Text = SortField
        PostalCodeTextBox.Text = SortModel
        StateProvinceTextBox.Text = SortSerialNo
        txt_phone4.Text = SortCustomerRef
        ' A saved amount of 0 comes back as an empty box, the same as an empty box saved earlier.
        If AmountPaid = 0 Then
            txt_MailCode.Text = String.Empty
        Else
            txt_MailCode.Text = AmountPaid
        End If
        txt_phone3.Text = SortDatePurchased
        txt_phone2.Text = SortSupplier
        txt_phone1.Text = SortNotes

    End Sub

    Private Sub ShowRegistration(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9_1.Click
        Dim R As New frmRegistration
        R.ShowDialog()
        R = Nothing
        ' RegistrationOk runs only after the registration dialog has closed.
        RegistrationOk()
    End Sub

    Private Sub ShowPurchaseInfo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9_3.Click
        Dim P As frmPurchaseInfo
        P = New frmPurchaseInfo
        P.ShowDialog()
        P = Nothing

    End Sub

End Class
