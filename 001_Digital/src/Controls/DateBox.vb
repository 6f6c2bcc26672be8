Namespace Controls
    ''' <summary>
    ''' Date picker without time, the DateTimePicker form of SimpleDateBox: DateValue gives the date as
    ''' yyyy-MM-dd text and NumericValue as yyyyMMdd, and an empty string blanks the display as in DateTimeBox.
    ''' </summary>
    Public Class DateBox
        Inherits DateTimePicker
        Private NotNullValue As Boolean
        Private PrimaryKeyValue As Boolean
        Private SearchKeyValue As Boolean

        Public Sub New()
            ' Short format shows the date without its time, and DateValue and NumericValue treat
            ' any format other than the blank Custom one as holding a date.
            Me.Format = DateTimePickerFormat.Short
        End Sub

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

        Public Property DateValue() As String
            Get
                ' A Custom format of a single space is the blank state the setter creates. Value
                ' still holds a date then, so this check, not Value, decides whether the box is
                ' empty.
                If Me.Format = DateTimePickerFormat.Custom And Me.CustomFormat = " " Then Return String.Empty
                Return Me.Value.ToString("yyyy-MM-dd")
            End Get
            Set(ByVal Value As String)
                ' An empty string only hides the text; Value keeps its previous date.
                If Value = String.Empty Then
                    Me.Format = DateTimePickerFormat.Custom
                    Me.CustomFormat = " "
                Else
                    Me.Format = DateTimePickerFormat.Short
                    ' Eight digits are read as yyyyMMdd and split 4-2-2 into yyyy-MM-dd before
                    ' CDate; any other text goes to CDate as given.
                    If Value.Length = 8 And IsNumeric(Value) Then Value = Value.Substring(0, 4) & "-" & Value.Substring(4, 2) & "-" & Value.Substring(6)
                    Me.Value = CDate(Value)
                End If
            End Set
        End Property

        Public Property NumericValue() As String
            Get
                ' Goes through DateValue so a blanked box also gives an empty string.
                If DateValue = String.Empty Then Return String.Empty
                Return Me.Value.ToString("yyyyMMdd")
            End Get
            Set(ByVal Value As String)
                DateValue = Value
            End Set
        End Property

        ''' <summary>
        ''' Closing the drop-down restores the Short format, leaving the blank state so the chosen
        ''' date is returned.
        ''' </summary>
        Private Sub DateBox_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CloseUp
            Me.Format = DateTimePickerFormat.Short
        End Sub
    End Class
End Namespace
