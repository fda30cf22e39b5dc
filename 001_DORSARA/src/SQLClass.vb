Imports System.Data.OleDb

''' <summary>
''' The local database (the system and state tables), reached through OleDb as PageDataAccess
''' does. A failing query throws; a failing statement comes back as a DSException naming it.
''' </summary>
Public Class SQLClass
    Public wConnStr As String

    Public Function GetDataSet(ByVal aSql As String) As DataSet
        Dim wCn As New OleDbConnection(wConnStr)
        Dim wDa As New OleDbDataAdapter(aSql, wCn)
        Dim wDs As New DataSet()
        wDa.Fill(wDs, "tblData")
        wCn.Close()
        Return wDs
    End Function

    Public Sub ExecuteNonQueryReturnNbrRecords(ByVal aSql As String, ByRef aNbrRecords As Integer)
        Dim wCommand As New OleDbCommand(aSql, New OleDbConnection(wConnStr))
        Try
            wCommand.Connection.Open()
            aNbrRecords = wCommand.ExecuteNonQuery()
            wCommand.Connection.Close()
        Catch ex As Exception
            wCommand.Connection.Close()
            Throw New DSException(ex.Message, New String() {aSql}, 0, ex)
        End Try
    End Sub
End Class
