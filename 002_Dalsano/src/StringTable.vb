Namespace Global
    ''' <summary>
    ''' The program's hidden string table (also read as ResourceStrings). The strings are not part of
    ''' this code: every lookup returns an empty string, so the code compiles and runs on, and a path
    ''' that needs one of these strings (its SQL, a name, a path) can't reach its result.
    ''' </summary>
    Public NotInheritable Class StringTable
        Public Shared Function Resolve(ByVal Index As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
