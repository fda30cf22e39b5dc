' Stand-in for System.Data.OleDb, which Mono leaves unimplemented. Only the members the program
' calls are here, and each hands its work to SQLite through Mono.Data.Sqlite. The connection
' string's "Data Source" names the SQLite file; its other keys are ignored. The same file is also
' attached as "dbo", so statements written for SQL Server's default schema run unchanged.
' Compiled as source into each project that uses it, so it wins over System.Data's own types.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly wFile As String

        Public Sub New(ByVal aConnStr As String)
            Dim wBuilder As New Common.DbConnectionStringBuilder
            wBuilder.ConnectionString = aConnStr
            wFile = CStr(wBuilder("Data Source"))
            Inner = New SqliteConnection("Data Source=" & wFile & ";Version=3;")
        End Sub

        Public Sub Open()
            Inner.Open()
            Using wCmd As New SqliteCommand("ATTACH DATABASE '" & wFile.Replace("'", "''") & "' AS dbo", Inner)
                wCmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' A deferred transaction locks only the databases it touches; an immediate one would lock the
        ''' file twice, as main and as dbo, and wait on itself.
        ''' </summary>
        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction(True))
        End Function
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal aInner As SqliteTransaction)
            Inner = aInner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As New SqliteCommand
        Private wConnection As OleDbConnection
        Private wTransaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal aQuery As String, ByVal aConnection As OleDbConnection)
            CommandText = aQuery
            Connection = aConnection
        End Sub

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Property Connection As OleDbConnection
            Get
                Return wConnection
            End Get
            Set(ByVal value As OleDbConnection)
                wConnection = value
                Inner.Connection = value.Inner
            End Set
        End Property

        Public Property Transaction As OleDbTransaction
            Get
                Return wTransaction
            End Get
            Set(ByVal value As OleDbTransaction)
                wTransaction = value
                Inner.Transaction = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Inner.Parameters)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function
    End Class

    ''' <summary>OleDb binds parameters by position, one to each ? in turn: their names are not passed on.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly wInner As SqliteParameterCollection

        Friend Sub New(ByVal aInner As SqliteParameterCollection)
            wInner = aInner
        End Sub

        Public Sub Clear()
            wInner.Clear()
        End Sub

        Public Function AddWithValue(ByVal aName As String, ByVal aValue As Object) As SqliteParameter
            Dim wParameter As New SqliteParameter With {.Value = aValue}
            wInner.Add(wParameter)
            Return wParameter
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly wInner As SqliteDataReader

        Friend Sub New(ByVal aInner As SqliteDataReader)
            wInner = aInner
        End Sub

        Public Function Read() As Boolean
            Return wInner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal aIndex As Integer) As Object
            Get
                Return wInner(aIndex)
            End Get
        End Property

        Public Sub Close()
            wInner.Close()
        End Sub
    End Class

''' <summary>
    ''' Opens its connection for each call, as the framework's adapters do, so dbo is attached.
    ''' </summary>
    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As SqliteDataAdapter
        Private ReadOnly wConnection As OleDbConnection

        Public Sub New(ByVal aSql As String, ByVal aConnection As OleDbConnection)
            wConnection = aConnection
            Inner = New SqliteDataAdapter(aSql, aConnection.Inner)
        End Sub

        Public Function Fill(ByVal aDataSet As DataSet, ByVal aTableName As String) As Integer
            Return Run(Function() Inner.Fill(aDataSet, aTableName))
        End Function

        Public Function Update(ByVal aTable As DataTable) As Integer
            Return Run(Function() Inner.Update(aTable))
        End Function

        Private Function Run(ByVal aWork As Func(Of Integer)) As Integer
            If wConnection.Inner.State = ConnectionState.Open Then Return aWork()
            wConnection.Open()
            Try
                Return aWork()
            Finally
                wConnection.Close()
            End Try
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly wInner As SqliteCommandBuilder

        Public Sub New(ByVal aAdapter As OleDbDataAdapter)
            wInner = New SqliteCommandBuilder(aAdapter.Inner)
        End Sub
    End Class

End Namespace
