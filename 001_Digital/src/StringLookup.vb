''' <summary>
''' The library's hidden string table. The strings are not part of this code: every lookup returns an
''' empty string, so the code compiles and runs on, and a path that needs one of these strings can't
''' reach its result.
''' </summary>
Public NotInheritable Class StringLookup
    Public Shared Function cw(ByVal Index As Integer) As String
        Return String.Empty
    End Function

    Public Shared Function GetString(ByVal Index As Integer) As String
        Return String.Empty
    End Function
End Class
