' Stand-in for System.Data.SqlClient: no SQL Server runs here. Each class is the OleDb stand-in's
' (stubs/OleDb.vb) under SQL Server's names, so the same SQLite file does the work; the calls that
' return another class of this family give it under its SqlClient name.
Imports System.Data.OleDb

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Inherits OleDbConnection

        Public Sub New(ByVal aConnStr As String)
            MyBase.New(aConnStr)
        End Sub

        Public Shadows Function BeginTransaction() As SqlTransaction
            Return New SqlTransaction(Inner.BeginTransaction(True))
        End Function
    End Class

    Public Class SqlTransaction
        Inherits OleDbTransaction

        Friend Sub New(ByVal aInner As Mono.Data.Sqlite.SqliteTransaction)
            MyBase.New(aInner)
        End Sub
    End Class

    Public Class SqlCommand
        Inherits OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal aQuery As String, ByVal aConnection As SqlConnection)
            MyBase.New(aQuery, aConnection)
        End Sub

        Public Shadows Property Connection As SqlConnection
            Get
                Return MyBase.Connection
            End Get
            Set(ByVal value As SqlConnection)
                MyBase.Connection = value
            End Set
        End Property

        Public Shadows Function ExecuteReader() As SqlDataReader
            Return New SqlDataReader(Inner.ExecuteReader())
        End Function
    End Class

    Public Class SqlDataReader
        Inherits OleDbDataReader

        Friend Sub New(ByVal aInner As Mono.Data.Sqlite.SqliteDataReader)
            MyBase.New(aInner)
        End Sub
    End Class

    Public Class SqlDataAdapter
        Inherits OleDbDataAdapter

        Public Sub New(ByVal aSql As String, ByVal aConnection As SqlConnection)
            MyBase.New(aSql, aConnection)
        End Sub
    End Class

    Public Class SqlCommandBuilder
        Inherits OleDbCommandBuilder

        Public Sub New(ByVal aAdapter As SqlDataAdapter)
            MyBase.New(aAdapter)
        End Sub
    End Class

End Namespace
