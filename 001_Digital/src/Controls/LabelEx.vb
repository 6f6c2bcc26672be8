' A label that carries lookup settings: a table name plus two column names, defaulting to
' DESCRIPTION for LookupCode and CODE for LookupValue; the class only stores them.
Namespace Controls
Public Class LabelEx
    Inherits Label

#Region "Class level variables"
    Dim PrivCode, PrivValue, PrivTable As String
#End Region

    Public Sub New()
        PrivCode = "DESCRIPTION"
        PrivValue = "CODE"
    End Sub

#Region "Properties"
    Public Property LookupCode() As String
        Get
            Return PrivCode
        End Get
        Set(ByVal Value As String)
            PrivCode = Value
        End Set
    End Property
    Public Property LookupValue() As String
        Get
            Return PrivValue
        End Get
        Set(ByVal Value As String)
            PrivValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Table has no default and stays Nothing until set.
    ''' </summary>
    Public Property Table() As String
        Get
            Return PrivTable
        End Get
        Set(ByVal Value As String)
            PrivTable = Value
        End Set
    End Property
#End Region

End Class
End Namespace
