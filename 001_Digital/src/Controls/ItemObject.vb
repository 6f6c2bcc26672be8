' A text and data pair for list controls whose ToString returns the text, so a list shows Text
' while Data carries the key, as DropDownEx does with its display and value columns.
Namespace Controls
Public Class ItemObject

#Region "Class level variables"
    Dim t, d As String
#End Region

    Public Sub New()
        t = String.Empty
        d = String.Empty
    End Sub

    Public Sub New(ByVal Text As String, ByVal Data As String)
        t = Text
        d = Data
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

#End Region

#Region "Methods"
    Public Overrides Function ToString() As String
        Return t
    End Function
#End Region
End Class
End Namespace
