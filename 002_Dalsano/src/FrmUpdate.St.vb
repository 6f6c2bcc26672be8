Partial Class FrmUpdate

    ''' <summary>
    ''' Hidden-string table Utils.St(n) of this form. The strings are not known: St returns "" for
    ''' every key.
    ''' </summary>
    Private NotInheritable Class Utils
        Public Shared Function St(ByVal n As Integer) As String
            Return String.Empty
        End Function
    End Class

End Class
