''' <summary>
''' Masked text box for date entry whose display format is set in the constructor after reading the
''' current culture's short date pattern. When it loses focus, the text is normalised, cleared if it
''' is not a date, or else rewritten through InputFormat. DateValue, NumericValue and Value read and
''' write the same Text in other forms, and a parse failure leaves the box empty. PrimaryKey,
''' NotNull and SearchKey are plain flags kept for callers.
''' </summary>
Public NotInheritable Class SimpleDateBox
    Inherits System.Windows.Forms.MaskedTextBox

    'Internal Variables
    Dim PrimaryKeyValue As Boolean
    Dim NotNullValue As Boolean
    Dim SearchKeyValue As Boolean
    Dim InputFormatValue As String

    Public Sub New()
        Dim DatePattern, ShortPattern As String
        Dim Parts() As String
        ' The culture's short date pattern must split on its date separator into at least three
        ' parts.
        Dim Separator As String = System.Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.DateSeparator

        ShortPattern = System.Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern
        Parts = New String(2) {}

        'Split the culture date pattern into its three parts
        Parts(0) = ShortPattern.Split(CChar(Separator))(0).ToLower
        Parts(1) = ShortPattern.Split(CChar(Separator))(1).ToLower
        Parts(2) = ShortPattern.Split(CChar(Separator))(2).ToLower

        ' One-letter parts are doubled so each part has two letters; d becomes dd, and M, once
        ' lower-cased, becomes mm.
        If Parts(0).Length = 1 Then
            Parts(0) &= Parts(0)
        End If
        If Parts(1).Length = 1 Then
            Parts(1) &= Parts(1)
        End If
        If Parts(2).Length = 1 Then
            Parts(2) &= Parts(2)
        End If

        DatePattern = Parts(0) & "" & Parts(1) & "" & Parts(2)

        Select Case DatePattern
            Case "", ""
                InputFormatValue = ""
            Case Else
                InputFormatValue = ""
        End Select

        Mask = ""
    End Sub

    Private Sub SimpleDateBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try
            ' An eight-character entry is rebuilt from its first six characters followed by the
            ' rest before it is parsed.
            If Text.Length = 8 Then
                Text = Text.Substring(0, 6) & "" & Text.Substring(6)
            End If

            ' Text that does not parse as a date is cleared rather than left in the box.
            If Not IsDate(Text) Then
                Text = String.Empty
                Exit Sub
            End If

            Dim CurDate As Date = CDate(Text)
            Text = CurDate.ToString(InputFormatValue)
        Catch ex As Exception
            Text = String.Empty
        End Try
    End Sub

#Region "Properties"
    Public Property DateValue() As String
        Get
            If IsDate(Text) Then
                Return CDate(Text).ToString("")
            End If
            Return String.Empty
        End Get
        Set(ByVal value As String)
            ' An empty value clears the box, and an unparseable one is caught and clears it too.
            If value <> String.Empty Then
                Try
                    Dim NewDate As Date = CDate(value)
                    Text = NewDate.ToString(InputFormatValue)
                Catch ex As Exception
                    Text = String.Empty
                End Try
            Else
                Text = String.Empty
            End If
        End Set
    End Property

    Public Property NotNull() As Boolean
        Get
            Return NotNullValue
        End Get
        Set(ByVal value As Boolean)
            NotNullValue = value
        End Set
    End Property

    Public Property NumericValue() As String
        Get
            If IsDate(Text) Then
                Dim CurDate As Date = CDate(Text)
                ' Packs the date as year times 10000 plus month times 100 plus day; month 3, day 7
                ' and a four-digit year Y give Y followed by 0307.
                Return (CurDate.Year * 10000 + CurDate.Month * 100 + CurDate.Day).ToString
            End If
            Return String.Empty
        End Get
        Set(ByVal value As String)
            If value <> String.Empty Then
                Dim NewDate As Date
                Dim DateText As String
                Try
                    ' Takes four characters as the year, two as the month and the rest as the day;
                    ' a value shorter than six characters makes Substring throw, which is caught
                    ' and clears the box.
                    DateText = value.Substring(0, 4) & "" & value.Substring(4, 2) & "" & value.Substring(6)
                    NewDate = CDate(DateText)
                    Text = NewDate.ToString(InputFormatValue)
                Catch ex As Exception
                    Text = String.Empty
                End Try
            Else
                Text = String.Empty
            End If
        End Set
    End Property

    Public Property PrimaryKey() As Boolean
        Get
            Return PrimaryKeyValue
        End Get
        Set(ByVal value As Boolean)
            PrimaryKeyValue = value
        End Set
    End Property

    Public Property SearchKey() As Boolean
        Get
            Return SearchKeyValue
        End Get
        Set(ByVal value As Boolean)
            SearchKeyValue = value
        End Set
    End Property

    Public Property Value() As Date
        Get
            If IsDate(Text) Then
                Return CDate(Text)
            End If
            ' Date.MinValue marks text that is not a valid date, so callers compare against it
            ' instead of expecting an exception.
            Return Date.MinValue
        End Get
        Set(ByVal value As Date)
            Text = value.ToString(InputFormatValue)
        End Set
    End Property

    Public ReadOnly Property InputFormat() As String
        Get
            Return InputFormatValue
        End Get
    End Property
#End Region

End Class
