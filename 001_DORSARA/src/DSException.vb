''' <summary>
''' A failed database call: the statements that were being run, and which of them failed.
''' ProcessException marks renvobexSQL(renvobexWhichSQL) in its report.
''' </summary>
Public Class DSException
    Inherits Exception

    Public renvobexSQL() As String
    Public renvobexWhichSQL As Integer

    Public Sub New(ByVal aMessage As String, ByVal aSQL() As String, ByVal aWhichSQL As Integer, ByVal aInner As Exception)
        MyBase.New(aMessage, aInner)
        renvobexSQL = aSQL
        renvobexWhichSQL = aWhichSQL
    End Sub
End Class
