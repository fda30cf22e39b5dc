Imports System.Data.SqlClient

''' <summary>
''' The registration server's database (Registrations, Applications), reached through SqlClient
''' as SqlDataAccess does. A failing query throws; a failing statement comes back as a DSException
''' naming it.
''' </summary>
Public Class SQLClass2
    Public wConnStr As String

    Public Function GetDataSet(ByVal aSql As String) As DataSet
        Dim wCn As New SqlConnection(wConnStr)
        Dim wDa As New SqlDataAdapter(aSql, wCn)
        Dim wDs As New DataSet()
        wDa.Fill(wDs, "tblData")
        wCn.Close()
        Return wDs
    End Function

    Public Sub ExecuteNonQueryReturnNbrRecords(ByVal aSql As String, ByRef aNbrRecords As Integer)
        Dim wCommand As New SqlCommand(aSql, New SqlConnection(wConnStr))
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
