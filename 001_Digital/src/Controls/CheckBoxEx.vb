Namespace Controls
    ''' <summary>
    ''' Check box that can be part of the primary or search key of a form.
    ''' </summary>
    Public Class CheckBoxEx
        Inherits CheckBox
        Private PrimaryKeyValue As Boolean
        Private SearchKeyValue As Boolean

        Public Property PrimaryKey() As Boolean
            Get
                Return PrimaryKeyValue
            End Get
            Set(ByVal Value As Boolean)
                PrimaryKeyValue = Value
            End Set
        End Property
        Public Property SearchKey() As Boolean
            Get
                Return SearchKeyValue
            End Get
            Set(ByVal Value As Boolean)
                SearchKeyValue = Value
            End Set
        End Property
    End Class
End Namespace
