' A TextBox whose Text setter cuts any assigned value to MaxLength after passing it through CStrEx
' when a limit is set. Several extra properties hold a not-null flag, key flags and a table name
' that other code reads.
Imports System.Windows.Forms
Imports Digital.Utils


Namespace Controls
    Public Class TextBoxEx : Inherits TextBox
        Private NotNullValue As Boolean
        Private PrimaryKeyValue As Boolean
        Private SearchKeyValue As Boolean
        Private RefTable As String

        ''' <summary>
        ''' A standard TextBox applies MaxLength only to typing; this setter applies it to values
        ''' assigned in code as well.
        ''' </summary>
        Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                '---Zero Max Length = avoiding CStrEx and TrimString Control
                If Me.MaxLength = 0 Then
                    '---No Length Restriction
                    MyBase.Text = value
                Else
                    '---With Length Restriction
                    value = CStrEx(value)
                    ' Example: MaxLength 5 and value "abcdefg" store "abcde". Because MaxLength
                    ' defaults to 32767, the CStrEx path is the one used unless it is set to 0.
                    If value.Length > Me.MaxLength Then
                        '---Length Restrict and Trim the value before adding to the control
                        MyBase.Text = value.Substring(0, Me.MaxLength)
                    Else
                        '---No Length Condition, process normal
                        MyBase.Text = value
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' This property and the three below only store what they are given; this class does not
        ''' act on them.
        ''' </summary>
        Public Property NotNull() As Boolean
            Get
                Return NotNullValue
            End Get
            Set(ByVal Value As Boolean)
                NotNullValue = Value
            End Set
        End Property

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

        Public Property Table() As String
            Get
                Return RefTable
            End Get
            Set(ByVal Value As String)
                RefTable = Value
            End Set
        End Property

    End Class

End Namespace
