''' <summary>
''' The program's hidden strings, looked up by key. This build holds none of them: every key gives
''' Nothing, so the jobs whose text, SQL or bindings are hidden reach their own error paths.
''' </summary>
Public Module StringResources
    Public Function DecodeString(ByVal aKey As Integer) As String
        Return Nothing
    End Function
End Module
