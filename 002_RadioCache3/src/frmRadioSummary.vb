Imports System.Data

Partial Public Class frmRadioSummary
    Private Rs As DataSet

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub frmHashTotals_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BuildRadioSummary()
    End Sub

    ''' <summary>
    ''' Three Try blocks run in order: fetch the query results, derive table 4's values from tables
    ''' 0 to 2, then bind table 4 to the grid. If either of the first two blocks fails, the error is
    ''' logged, a message is shown and the sub exits, so the grid is never bound.
    ''' </summary>
    Private Sub BuildRadioSummary()
        Dim RsNew As New DataSet
        Dim Ds As DataSet = Nothing
        Dim Sql(4) As String

        Dim S As New PageDataAccess
        Dim I As Integer = 0

        Try
            ' ------------------------------------------
            ' DEFINE TABLE formats AND CREATE A TABLE 4 IN HOLD FILE
            ' ------------------------------------------
            Sql(0) = StringResources.DecodeString(1981814212)
            ' Each of the first three queries is built from a decoded prefix, the current DbId
            ' value, then a decoded suffix.
            Sql(0) = Sql(0) & DbId & StringResources.DecodeString(1981813775)

            Sql(1) = StringResources.DecodeString(1981813803)
            Sql(1) = Sql(1) & DbId & StringResources.DecodeString(1981814532)

            Sql(2) = StringResources.DecodeString(1981814722)
            Sql(2) = Sql(2) & DbId & StringResources.DecodeString(1981814287)

            Sql(3) = StringResources.DecodeString(1981814466)

            Sql(4) = StringResources.DecodeString(1981814506)

            ' The code below reads Tables(0) through Tables(4) by position, so it depends on the
            ' results coming back in the same order as the entries of Sql.
            Ds = S.FillDataSetFromQueries(Sql)

        Catch ex As Exception
            Dim ErrorMsg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, ErrorMsg, AppFolder)
            MessageBox.Show(ErrorMsg, AppName)
            Exit Sub
        End Try

        Try
            ' -----------------------------------------------------------------------------
            ' CONSTRUCT THE NEW TABLE 4
            ' -----------------------------------------------------------------------------
            For I = 0 To Ds.Tables(0).Rows.Count - 1
                ' Table 4 arrives from the fifth query and acts as a template. Each new row copies
                ' the first three columns of one table 0 row and starts columns 3 to 5 at zero.
                Dim Row As DataRow = Ds.Tables(4).NewRow()
                Row(0) = Ds.Tables(0).Rows(I).Item(0)
                Row(1) = Ds.Tables(0).Rows(I).Item(1)
                Row(2) = Ds.Tables(0).Rows(I).Item(2)
                Row(3) = 0
                Row(4) = 0
                Row(5) = 0
                Ds.Tables(4).Rows.Add(Row)
            Next
            For I = 0 To Ds.Tables(1).Rows.Count - 1
                Ds.Tables(4).Rows(I).Item(3) = Ds.Tables(1).Rows(I).Item(1)
            Next
            For I = 0 To Ds.Tables(4).Rows.Count - 1
                ' Column 4 is column 2 minus column 3; for example, 10 and 4 give 6. This runs
                ' before the payment step below reduces column 3, so column 4 keeps the
                ' pre-payment difference.
                Ds.Tables(4).Rows(I).Item(4) = Ds.Tables(4).Rows(I).Item(2) - Ds.Tables(4).Rows(I).Item(3)
            Next

            ' -----------------------------------------------------------------------------
            ' NOW CHANGE ZERO TO AMOUNT PAID, AND CALCULATE THE TOTAL PER ENGRAVED ITEM
            ' IN TSable 4
            ' -----------------------------------------------------------------------------
            Dim J As Integer = 0
            ' J walks table 2 alongside table 4 and moves on only when the keys match. This
            ' assumes table 2's keys appear in table 4's order. For example, with keys 1, 2, 3 in
            ' table 4 and 2, 3 in table 2, row 1 keeps zero paid and rows 2 and 3 match.
            For I = 0 To Ds.Tables(0).Rows.Count - 1
                If J < Ds.Tables(2).Rows.Count AndAlso Ds.Tables(2).Rows(J).Item(0) = Ds.Tables(4).Rows(I).Item(0) Then
                    Ds.Tables(4).Rows(I).Item(5) = Ds.Tables(2).Rows(J).Item(1)
                    ' The paid amount is taken off column 3; for example, 4 with 1.5 paid becomes
                    ' 2.5.
                    Ds.Tables(4).Rows(I).Item(3) = (Ds.Tables(4).Rows(I).Item(3)) - (Ds.Tables(2).Rows(J).Item(1))
                    J = J + 1
                End If
            Next

        Catch ex As Exception
            Dim ErrorMsg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, ErrorMsg, AppFolder)
            MessageBox.Show(ErrorMsg, AppName)
            Exit Sub
        End Try

        Try
            dg1.DataSource = Ds
            ' Setting DataMember shows only table 4, and column 0, the key copied from table 0, is
            ' then hidden.
            dg1.DataMember = Ds.Tables(4).TableName
            dg1.Columns(0).Visible = False

            ' Resizes the remaining columns to fit their content.
            dg1.AutoResizeColumn(1)
            dg1.AutoResizeColumn(2)
            dg1.AutoResizeColumn(3)
            dg1.AutoResizeColumn(4)
            dg1.AutoResizeColumn(5)

        Catch ex As Exception
            Dim ErrorMsg As String = Nothing
            ErrorLogger.ProcessExceptionAndLog(ex, ErrorMsg, AppFolder)
            MessageBox.Show(ErrorMsg, AppName)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
