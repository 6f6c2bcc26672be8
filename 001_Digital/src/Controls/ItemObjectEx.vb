' The ItemObject text and data pair, extended with a field name and a from and a to value, and
' shown by its text through ToString.
Namespace Controls
Public Class ItemObjectEx

#Region "Class level variables"
    Dim t, d, fv, tv, fl As String
#End Region

    ''' <summary>
    ''' This constructor leaves Field, FromValue and ToValue as Nothing, while the three-argument
    ''' one sets both values to empty strings. These properties may therefore read back as Nothing
    ''' or as empty, depending on which constructor built the object.
    ''' </summary>
    Public Sub New()
        t = String.Empty
        d = String.Empty
    End Sub

    Public Sub New(ByVal Text As String, ByVal Data As String, ByVal Field As String)
        t = Text
        d = Data
        fl = Field
        fv = String.Empty
        tv = String.Empty
    End Sub
#Region "Properties"
    Public Property Text() As String
        Get
            Return t
        End Get
        Set(ByVal Value As String)
            t = Value
        End Set
    End Property
    Public Property Data() As String
        Get
            Return d
        End Get
        Set(ByVal Value As String)
            d = Value
        End Set
    End Property
    Public Overrides Function ToString() As String
        Return t
    End Function
    Public Property Field() As String
        Get
            Return fl
        End Get
        Set(ByVal Value As String)
            fl = Value
        End Set
    End Property
    Public Property FromValue() As String
        Get
            Return fv
        End Get
        Set(ByVal Value As String)
            fv = Value
        End Set
    End Property
    Public Property ToValue() As String
        Get
            Return tv
        End Get
        Set(ByVal Value As String)
            tv = Value
        End Set
    End Property

#End Region


End Class
End Namespace
