Option Explicit On
Option Strict Off

Imports DORSARA
Imports System.Data.SqlClient
Imports System.Data.OleDb


''' <summary>
''' Wraps an OLE DB connection for one-off queries, DataSet round-trips and one explicit
''' transaction. The transaction methods share the cn, cmd and transaction fields, so calls must run
''' in this order: BeginTransaction, then ExecuteBatch or ExecuteReader, then CommitTransaction or
''' RollbackTransaction, then CloseConnection.
''' </summary>
Public NotInheritable Class PageDataAccess

    ''' <summary>
    ''' Built once per instance from Provider and DataSource, and read by every method that opens a
    ''' connection.
    ''' </summary>
    Private connectionString As String = "Provider=" & Provider & ";Data Source=" & DataSource & ";"

    Private transaction As OleDb.OleDbTransaction
    Private cn As OleDb.OleDbConnection
    Private cmd As OleDb.OleDbCommand

    ''' <summary>
    ''' BeginTransaction sets this and CommitTransaction clears it; no method shown here reads it.
    ''' </summary>
    Private transactionStarted As Boolean = False

    ''' <summary>
    ''' Fills the whole template array on every call, then returns the entry at index Mode, with
    ''' ProjectID, table and whereClauseField joined straight into the text. Indexes 19 to 48 and 50
    ''' are never assigned, so those modes return Nothing. A Mode below 0 or above 50 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Function GetStatement(ByVal Mode As Integer, ByVal ProjectID As Integer, ByVal table As String, ByVal whereClauseField As String) As String
        Dim sql(50) As String

        sql(0) = "<text 1>" & ProjectID & "<text 2>"
        sql(1) = "<text 1>" & ProjectID & "<text 3>"
        sql(2) = "<text 4>" & ProjectID & "<text 5>"
        sql(3) = "<text 6>" & table & "<text 7>" & ProjectID
        sql(4) = "<text 8>"
        sql(5) = "<text 1>" & ProjectID & "<text 9>"
        sql(6) = "<text 1>" & ProjectID & "<text 10>"
        sql(7) = "<text 11>"
        sql(8) = "<text 12>" & ProjectID & "<text 13>"
        sql(9) = "<text 14>" & ProjectID
        sql(10) = "<text 15>"
        sql(11) = "<text 16>"
        sql(12) = "<text 17>" & ProjectID
        ' Mode 12 is built in four steps, adding ProjectID, then table, then whereClauseField
        ' between fixed fragments.
        sql(12) = sql(12) & "<text 18>" & table & "<text 19>"
        sql(12) = sql(12) & "<text 20>" & whereClauseField
        sql(12) = sql(12) & "<text 21>"
        sql(13) = "<text 22>" & table
        sql(14) = "<text 23>" & ProjectID & "<text 24>" & table & "<text 19>"
        sql(15) = "<text 25>" & ProjectID & "<text 26>" & table
        sql(16) = "<text 27>" & ProjectID & "<text 26>" & table
        sql(17) = "<text 28>" & ProjectID & "<text 26>" & table
        sql(18) = "<text 29>" & table & "<text 19>"
        sql(49) = "<text 30>" & table & "<text 31>"

        ' Example: Mode 3 with ProjectID 7 and table "T" returns a fragment, then "T", then a
        ' second fragment, then "7".
        Return sql(Mode)
    End Function


    ''' <summary>
    ''' Fill opens the closed connection itself and closes it again when done. The result holds one
    ''' table named "tblData".
    ''' </summary>
    Public Function FillDataSet(ByVal sql As String) As DataSet
        'Creating Connection Object
        Dim cn As New OleDbConnection(ConnectionString)
        'Creating Adapter
        Dim da As New OleDbDataAdapter(sql, cn)
        Dim cb As OleDbCommandBuilder
        cb = New OleDbCommandBuilder(da)
        'Initializing Dataset
        Dim ds As New DataSet()
        da.Fill(ds, "tblData")
        cn.Close()
        cn = Nothing

        Return ds

    End Function

    ''' <summary>
    ''' Runs every query over the same connection into its own table, named "tblData" plus the
    ''' query's index, so sql(0) fills "tblData0" and sql(2) fills "tblData2". An empty array
    ''' returns an empty DataSet, and a failing query throws before any DataSet is returned.
    ''' </summary>
    Public Function FillDataSetFromQueries(ByVal sql() As String) As DataSet
        'Creating Connection Object
        Dim cn As New OleDbConnection(ConnectionString)

        'Initializing Dataset
        Dim ds As New DataSet()

        Dim i As Integer = 0
        Dim da As oleDbDataAdapter
        Dim cb As oleDbCommandBuilder

        For i = 0 To sql.Length - 1
            'Creating Adapter
            da = New oleDbDataAdapter(sql(i), cn)
            cb = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblData" & i)
        Next

        cn.Close()
        cn = Nothing

        Return ds

    End Function

    ''' <summary>
    ''' Returns the first column of the first row, passed through CInt. An empty result throws
    ''' because Rows(0) does not exist, and a DBNull value fails the conversion. QueryIntValue below
    ''' runs the same steps.
    ''' </summary>
    Public Function QueryInt(ByVal sql As String) As Integer
        Dim MyMAx As Integer


        Dim cn As New OleDbConnection(ConnectionString)
        'Creating Adapter
        Dim da As New OleDbDataAdapter(sql, cn)
        Dim cb As OleDbCommandBuilder
        cb = New OleDbCommandBuilder(da)
        Dim ds As New DataSet()
        da.Fill(ds, "tblData")
        ' CInt rounds halves to the even integer, so 2.5 becomes 2 and 3.5 becomes 4.
        MyMAx = CInt(ds.Tables(0).Rows(0).Item(0))
        cn.Close()
        cn = Nothing
        Return MyMAx

    End Function

    Public Function QueryIntValue(ByVal sql As String) As Integer
        Dim MyMAx As Integer
        Dim cn As New OleDbConnection(ConnectionString)
        'Creating Adapter
        Dim da As New OleDbDataAdapter(sql, cn)
        Dim cb As OleDbCommandBuilder
        cb = New OleDbCommandBuilder(da)
        Dim ds As New DataSet()
        da.Fill(ds, "tblData")
        MyMAx = CInt(ds.Tables(0).Rows(0).Item(0))
        cn.Close()
        cn = Nothing
        Return MyMAx
    End Function

    ''' <summary>
    ''' The "SELECT * FROM TableName" text lets the command builder derive insert, update and delete
    ''' commands, which Update then uses to write the pending changes of ds.Tables(0). Returns
    ''' Nothing when no row has errors, and otherwise the text from CollectRowErrors. Any exception
    ''' is wrapped in a DSException that carries the statement and index 0.
    ''' </summary>
    Public Function UpdateDataSet(ByVal ds As DataSet, ByVal TableName As String) As String
        Dim sql As String() = New String(0) {}
        Dim msg As String = Nothing
        Try
            Dim cn As New oleDbConnection(ConnectionString)
            sql(0) = "SELECT * FROM " + TableName
            Dim da As New oleDbDataAdapter(sql(0), cn)
            Dim cb As New oleDbCommandBuilder(da)
            Dim nRows As Integer

            'Updates all Changes that we Made into the Dataset back to 
            'the Database Tables
            nRows = da.Update(ds.Tables(0))
            If (ds.Tables(0).HasErrors) Then
                msg = CollectRowErrors(ds.Tables(0))
            End If
            Return msg
        Catch SqlEx As System.Exception
            Throw New DSException(SqlEx.Message, sql, 0, SqlEx)
        End Try
    End Function

    ''' <summary>
    ''' Adds only columns whose name contains a space, each as "Name: message&lt;br&gt;", and ends
    ''' each error row with the "&lt;&lt;&lt;&lt;&lt;&lt;&lt;&lt;&gt;&gt;&gt;&gt;&gt;&gt;&gt;&gt;"
    ''' separator. Example: one error row with columns "Unit Price" and "Qty" gives "Unit Price:
    ''' msg&lt;br&gt;&lt;&lt;&lt;&lt;&lt;&lt;&lt;&lt;&gt;&gt;&gt;&gt;&gt;&gt;&gt;&gt;". With no
    ''' error rows it returns Nothing.
    ''' </summary>
    Public Function CollectRowErrors(ByVal aTable As DataTable) As String
        Dim errors() As DataRow = aTable.GetErrors()
        Dim row As DataRow
        Dim col As DataColumn
        Dim strError As String = Nothing
        Dim colSpacePos As Integer
        For Each row In errors
            For Each col In aTable.Columns
                colSpacePos = InStr(col.ColumnName, " ")
                If colSpacePos > 0 Then
                    strError = strError & col.ColumnName & ": " & _
                    row.GetColumnError(col) & "<br>"
                End If
            Next
            strError = strError & "<<<<<<<<>>>>>>>>"
        Next
        Return strError
    End Function

    'Executes a SQL statement against the connection and returns the number of rows affected with out args.
    Public Sub ExecuteNonQuery(ByVal query As String, ByRef rowsAffected As Integer)

        ' Opens its own connection rather than the transaction's, so this work runs outside any
        ' transaction started by BeginTransaction. The one-element array exists only to pass the
        ' statement to DSException.
        Dim sql As String() = New String(0) {}
        Dim myCommand As System.Data.OleDb.OleDbCommand
        Dim myConnection As System.Data.OleDb.OleDbConnection

        sql(0) = query


        myConnection = New System.Data.OleDb.OleDbConnection(connectionString)
        myCommand = New OleDb.OleDbCommand(query, myConnection)
        Try
            myCommand.Connection.Open()
            rowsAffected = myCommand.ExecuteNonQuery()
            myCommand.Connection.Close()

        Catch SqlEx As System.Exception
            ' Closes the connection before rethrowing, so a failed statement does not leave it
            ' open.
            myCommand.Connection.Close()
            Throw New DSException(SqlEx.Message, sql, Nothing, SqlEx)
        End Try

    End Sub

    'Start a new transaction
    Public Function BeginTransaction()
        ' Replaces any earlier cn and cmd. The connection opened here stays open until
        ' CloseConnection.
        cn = New OleDbConnection(ConnectionString)
        cmd = New OleDbCommand

        cn.Open()
        transaction = cn.BeginTransaction()
        cmd.Connection = cn
        cmd.Transaction = transaction
        transactionStarted = True

    End Function

    'Executes multiple SQL statements against the connection via the same transaction and returns the number of rows affected.
    'The values, if any, are bound in order to the ? marks of the statements.
    Public Function ExecuteBatch(ByVal query() As String, ByVal ParamArray values() As Object)
        ' Binds the values once, before the loop, and reuses that list for every statement. OLE DB
        ' parameters are positional, so the i-th value fills the i-th "?" mark. Returns the total
        ' rows affected: statements touching 2 and 3 rows return 5.
        Dim i As Integer
        Dim rows As Integer

        cmd.Parameters.Clear()
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        For i = 0 To query.Length - 1
            'Executes a SQL statement against the connection and returns the number of rows affected with out args.
            cmd.CommandText = query(i)
            Try

                rows += cmd.ExecuteNonQuery()

            Catch SqlEx As System.Exception
                ' Reports the whole array and the failing index. Statements before it remain in
                ' the open transaction until the caller commits or rolls back.
                Throw New DSException(SqlEx.Message, query, i, SqlEx)
            End Try
        Next
        Return rows
    End Function

    ''' <summary>
    ''' Runs on the transaction's command, so BeginTransaction must come first. The caller owns the
    ''' returned reader and should close it before cmd runs another statement.
    ''' </summary>
    Public Function ExecuteReader(ByVal query As String) As OleDbDataReader
        Dim reader As OleDbDataReader

        cmd.CommandText = query
        reader = cmd.ExecuteReader

        Return reader
    End Function

    'Ends the transaction and commits
    Public Function CommitTransaction()
        ' The connection stays open after Commit; CloseConnection releases it.
        transaction.Commit()
        transactionStarted = False
    End Function

    'Ends the transaction and rollsback
    Public Function RollbackTransaction()
        transaction.Rollback()
    End Function

    'Disposes of the Transaction Object
    Public Function CloseConnection()
        ' Closes through cmd and then through cn, which refer to the same connection from
        ' BeginTransaction. Calling this before BeginTransaction throws NullReferenceException on
        ' cmd.
        cmd.Connection.Close()
        cmd = Nothing
        cn.Close()
        transaction = Nothing
        CN = Nothing
    End Function

End Class

''' <summary>
''' Follows the PageDataAccess pattern over SqlClient. The single-shot methods open their own
''' SqlConnection, while the transaction methods share cn, cmd and transaction in the same order:
''' begin, execute, commit or roll back, then close.
''' </summary>
Public NotInheritable Class SqlDataAccess
    ''' <summary>
    ''' Public, so callers can replace it before any method opens a connection.
    ''' </summary>
    Public ConnectionString As String = "Data Source=" & DataSource

    Private transaction As SqlClient.SqlTransaction
    Private cn As SqlClient.SqlConnection
    Private cmd As SqlClient.SqlCommand

    Private transactionStarted As Boolean = False

    Public Function FillDataSet(ByVal sql As String) As DataSet
        'Creating Connection Object
        Dim cn As New SqlConnection(ConnectionString)
        'Creating Adapter
        Dim da As New SqlDataAdapter(sql, cn)
        Dim cb As SqlCommandBuilder
        cb = New SqlCommandBuilder(da)
        'Initializing Dataset
        Dim ds As New DataSet()
        da.Fill(ds, "tblData")
        cn.Close()
        cn = Nothing

        Return ds

    End Function

    ''' <summary>
    ''' Derives the update commands from "SELECT * FROM TableName" and writes the changes of
    ''' ds.Tables(0). Returns Nothing or the row-error text, and wraps failures in a DSException
    ''' with index 0.
    ''' </summary>
    Public Function UpdateDataSet(ByVal ds As DataSet, ByVal TableName As String) As String
        Dim sql As String() = New String(0) {}
        Dim msg As String = Nothing
        Try
            Dim cn As New SqlConnection(ConnectionString)
            sql(0) = "SELECT * FROM " + TableName
            Dim da As New SqlDataAdapter(sql(0), cn)
            Dim cb As New SqlCommandBuilder(da)
            Dim nRows As Integer

            'Updates all Changes that we Made into the Dataset back to 
            'the Database Tables
            nRows = da.Update(ds.Tables(0))
            If (ds.Tables(0).HasErrors) Then
                msg = CollectRowErrors(ds.Tables(0))
            End If

            Return msg
        Catch SqlEx As System.Exception
            Throw New DSException(SqlEx.Message, sql, 0, SqlEx)
        End Try
    End Function

    ''' <summary>
    ''' Produces the same format as PageDataAccess.CollectRowErrors: only columns with a space in
    ''' their name, and a separator after each row.
    ''' </summary>
    Public Function CollectRowErrors(ByVal aTable As DataTable) As String
        Dim errors() As DataRow = aTable.GetErrors()
        Dim row As DataRow
        Dim col As DataColumn
        Dim strError As String = Nothing
        Dim colSpacePos As Integer
        For Each row In errors
            For Each col In aTable.Columns
                colSpacePos = InStr(col.ColumnName, " ")
                If colSpacePos > 0 Then
                    strError = strError & col.ColumnName & ": " & _
                    row.GetColumnError(col) & "<br>"
                End If
            Next
            strError = strError & "<<<<<<<<>>>>>>>>"
        Next
        Return strError
    End Function

    'Executes a SQL statement against the connection and returns the number of rows affected with out args.
    Public Sub ExecuteNonQuery(ByVal query As String, ByRef rowsAffected As Integer)

        ' The connection is separate from the transaction's. The array only carries the statement
        ' into DSException.
        Dim sql As String() = New String(0) {}
        Dim myCommand As System.Data.SqlClient.SqlCommand
        Dim myConnection As System.Data.SqlClient.SqlConnection

        sql(0) = query


        myConnection = New System.Data.SqlClient.SqlConnection(ConnectionString)
        myCommand = New SqlClient.SqlCommand(query, myConnection)
        Try
            myCommand.Connection.Open()
            rowsAffected = myCommand.ExecuteNonQuery()
            myCommand.Connection.Close()

        Catch SqlEx As System.Exception
            myCommand.Connection.Close()
            Throw New DSException(SqlEx.Message, sql, Nothing, SqlEx)
        End Try

    End Sub

    'Start a new transaction
    Public Function BeginTransaction()
        ' The opened connection and its transaction persist in the fields until CloseConnection.
        cn = New SqlConnection(ConnectionString)
        cmd = New SqlCommand

        cn.Open()
        transaction = cn.BeginTransaction()
        cmd.Connection = cn
        cmd.Transaction = transaction
        transactionStarted = True

    End Function

    'Executes multiple SQL statements against the connection via the same transaction.
    Public Function ExecuteBatch(ByVal query() As String)
        ' Runs each statement in turn inside the open transaction, without parameters. On failure
        ' it wraps the exception with the array and the failing index, and leaves the commit or
        ' rollback to the caller.
        Dim i As Integer
        Dim rows As Integer

        For i = 0 To query.Length - 1
            'Executes a SQL statement against the connection and returns the number of rows affected with out args.
            cmd.CommandText = query(i)
            Try

                ' rows keeps only the count of the latest statement.
                rows = cmd.ExecuteNonQuery()

            Catch SqlEx As System.Exception
                Throw New DSException(SqlEx.Message, query, i, SqlEx)
            End Try
        Next
    End Function

    ''' <summary>
    ''' Needs BeginTransaction first. The returned reader should be closed before cmd runs another
    ''' statement.
    ''' </summary>
    Public Function ExecuteReader(ByVal query As String) As SqlDataReader

        Dim reader As SqlDataReader

        cmd.CommandText = query
        reader = cmd.ExecuteReader

        Return reader
    End Function

    'Ends the transaction and commits
    Public Function CommitTransaction()
        transaction.Commit()
        transactionStarted = False
    End Function

    'Ends the transaction and rollsback
    Public Function RollbackTransaction()
        transaction.Rollback()
    End Function

    'Disposes of the Transaction Object
    Public Function CloseConnection()
        ' Needs BeginTransaction to have set cmd and cn; both close the same connection.
        cmd.Connection.Close()
        cmd = Nothing
        cn.Close()
        transaction = Nothing
        CN = Nothing
    End Function

End Class
