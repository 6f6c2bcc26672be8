Namespace Controls
    ''' <summary>
    ''' Button that names the field its lookup fills (Utils.ShowLookup).
    ''' </summary>
    Public Class ButtonEx
        Inherits Button
        Private FieldValue As String = String.Empty

        Public Property Field() As String
            Get
                Return FieldValue
            End Get
            Set(ByVal Value As String)
                FieldValue = Value
            End Set
        End Property
    End Class
End Namespace
