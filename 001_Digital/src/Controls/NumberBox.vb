' A numeric text box that filters keystrokes, caps the integer and decimal digit counts while
' typing, and reformats the value when focus leaves. KeyPress screens each character and saves the
' text as it was before the keystroke; TextChanged then splits the new text at a separator and
' restores that saved text if either part is too long. FocusOut turns the text into a Double and
' formats it with a pattern built from IntLen, DecLen and FrmThd, and GotFocus strips group
' separators again for editing. ChangeByCode is raised around the control's own writes to Text so
' that TextChanged skips its length checks.
Imports System.Windows.Forms

Namespace Controls
    Public Class NumberBox : Inherits TextBox

        ''' <summary>
        ''' Integer digit count; 0 turns off the integer-length check in TextChanged and yields a
        ''' single leading "0" in the format pattern.
        ''' </summary>
        Private IntLen As Integer
        Private DecLen As Integer
        Private FrmThd As Boolean
        ''' <summary>
        ''' Raised while this class writes Text itself, so TextChanged does not roll the write back.
        ''' </summary>
        Private ChangeByCode As Boolean
        ''' <summary>
        ''' Text before the most recent keystroke; TextChanged restores it when the edited text
        ''' breaks a length limit.
        ''' </summary>
        Private PreviousText As String
        Private NotNullValue As Boolean
        Private PrimaryKeyValue As Boolean
        Private SearchKeyValue As Boolean
        Private NegativeValue As Boolean
        Private AutoIncrValue As Boolean
        Private RefTable As String
        Private DecimalSeparator As String
        Private IntegerSeparator As String

        Sub New()
            Me.Multiline = True
            Me.TextAlign = HorizontalAlignment.Right
            ' Both separators are read once from the current thread culture at construction and
            ' reused by every later parse and split.
            DecimalSeparator = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
            IntegerSeparator = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator
        End Sub

        Private Sub NumberBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
            Dim EntryAllow As Boolean = True
            If (DecLen > 0) Then '---decimal
                ' In decimal mode only digits, '.', ',', '-' and backspace (code 8) pass; any
                ' other key, including other control characters, is swallowed.
                If ((e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> ".") And e.KeyChar <> "," And e.KeyChar <> "-" And Asc(e.KeyChar) <> 8 Then EntryAllow = False
                ' Only one separator is allowed, whichever of '.' or ',' was typed first.
                If ((e.KeyChar = "." Or e.KeyChar = ",")) And (InStr(Me.Text, ".") > 0 Or InStr(Me.Text, ",")) Then EntryAllow = False
                If e.KeyChar = "-" And InStr(Me.Text, "-") > 0 Then EntryAllow = False
                If e.KeyChar = "-" And Not NegativeValue Then EntryAllow = False
            Else
                ' In integer mode separator keys are rejected, so only digits, minus and backspace
                ' get through.
                If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> "-" And Asc(e.KeyChar) <> 8 Then EntryAllow = False
                If e.KeyChar = "-" And InStr(Me.Text, "-") > 0 Then EntryAllow = False
                If e.KeyChar = "-" And Not NegativeValue Then EntryAllow = False
            End If

            ' KeyPress fires before the character reaches Text, so this holds the pre-edit text,
            ' even for keys that end up rejected.
            PreviousText = Me.Text

            e.Handled = Not EntryAllow
        End Sub

        Private Sub NumberBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
            If ChangeByCode Then Return

            Dim IntPart As String
            Dim DecPart As String
            ' InStr is 1-based, so Indx is also the length of the text before the separator.
            Dim Indx As Integer = InStr(1, Me.Text, DecimalSeparator, CompareMethod.Binary)

            Dim IndxInt As Integer = InStr(1, Me.Text, IntegerSeparator, CompareMethod.Binary)
            ' If a group separator is present, the split happens there instead of at the decimal
            ' separator.
            If IndxInt > 0 Then Indx = IndxInt

            If Indx > 0 Then
                IntPart = Me.Text.Substring(0, Indx - 1)
                If IntLen > 0 And Len(IntPart) > IntLen Then Me.Text = PreviousText : Return
                ' Example with DecLen 2: "123.456" gives DecPart "456", which is longer than 2, so
                ' the text reverts to the snapshot, e.g. "123.45".
                DecPart = Me.Text.Substring(Indx, Me.Text.Length - Indx)
                If Len(DecPart) > DecLen Then
                    Me.Text = PreviousText
                    '---cursor left
                    Me.Select(Me.Text.Length, 1)
                End If
            Else
                ' Without a separator the whole text counts as the integer part.
                If IntLen > 0 And Me.Text.Length > IntLen Then
                    Me.Text = PreviousText
                    '---cursor left
                    Me.Select(Me.Text.Length, 1)
                End If
            End If
        End Sub

        Private Sub NumberBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
            ' Group separators are removed so the user edits plain digits.
            If FrmThd Then Me.Text = Me.Text.Replace(IntegerSeparator, String.Empty)
        End Sub

        Private Sub NumberBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
            FocusOut()
        End Sub

        Public Sub FocusOut()
            ' Stops TextChanged from reverting the formatted text, which may be longer than
            ' IntLen, e.g. with padding.
            ChangeByCode = True
            If Me.Text <> String.Empty Then
                ' Swaps only the first group separator for the decimal separator; with "," as
                ' group and "." as decimal, "12,5" becomes "12.5" before parsing.
                Me.Text = Replace(Me.Text, IntegerSeparator, DecimalSeparator)
                ' Text that cannot be parsed becomes 0, so garbage is shown as a formatted zero.
                Me.Text = Format(CDblEx(Me.Text), CreateFormatString)
            End If
            ChangeByCode = False
        End Sub

        Public Property AllowNegative() As Boolean
            Get
                Return NegativeValue
            End Get
            Set(ByVal value As Boolean)
                NegativeValue = value
            End Set
        End Property

        Public Property AutoIncrement() As Boolean
            Get
                Return AutoIncrValue
            End Get
            Set(ByVal value As Boolean)
                AutoIncrValue = value
            End Set
        End Property

        Public Property Number() As Double
            Get
                Dim NoString As String
                ' Treats whichever of '.' or ',' is not the culture's decimal separator as a group
                ' mark and strips it before parsing.
                If DecimalSeparator = "," Then
                    NoString = Me.Text.Replace(".", String.Empty)
                Else
                    NoString = Me.Text.Replace(",", String.Empty)
                End If
                ' Returns 0 when the stripped text cannot be converted.
                Return CDblEx(NoString)
            End Get
            Set(ByVal value As Double)
                ChangeByCode = True
                ' Round-trips through a string so the value is formatted with the same pattern as
                ' FocusOut.
                Me.Text = Format(CDblEx(CStr(value)), CreateFormatString)
                ChangeByCode = False
            End Set
        End Property

        Public Property Value() As String
            Get
                Dim NoString As String
                If DecimalSeparator = "," Then
                    NoString = Me.Text.Replace(".", String.Empty)
                Else
                    NoString = Me.Text.Replace(",", String.Empty)
                End If
                Return NoString
            End Get
            Set(ByVal No As String)
                ChangeByCode = True
                ' An empty string leaves the current text as it is.
                If No <> String.Empty Then Me.Text = Format(CDblEx(No), CreateFormatString)
                ChangeByCode = False
            End Set
        End Property

        Public ReadOnly Property DatabaseValue() As String
            Get
                If Me.Text <> String.Empty Then
                    ' Produces a culture-free string: with "." as group and "," as decimal,
                    ' "1.234,5" becomes "1234,5" and then "1234.5".
                    DatabaseValue = Me.Text.Replace(IntegerSeparator, String.Empty)
                    DatabaseValue = DatabaseValue.Replace(",", ".")
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Property DecimalLength() As Integer
            Get
                Return DecLen
            End Get
            Set(ByVal Value As Integer)
                ' Changing the digit count reformats any text already shown.
                DecLen = Value
                If Me.Text <> String.Empty Then
                    Me.Text = Format(CDblEx(Me.Text), CreateFormatString)
                End If
            End Set
        End Property

        Public Property FormatThousand() As Boolean
            Get
                Return FrmThd
            End Get
            Set(ByVal value As Boolean)
                FrmThd = value
            End Set
        End Property

        Public Property IntegerLength() As Integer
            Get
                Return IntLen
            End Get
            Set(ByVal Value As Integer)
                IntLen = Value
                If Me.Text <> String.Empty Then
                    Me.Text = Format(CDblEx(Me.Text), CreateFormatString)
                End If
            End Set
        End Property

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

        ''' <summary>
        ''' Any text that CDbl cannot convert makes the error handler return 0 rather than raise.
        ''' </summary>
        Private Function CDblEx(ByVal Value As String) As Double
            On Error GoTo L0
            Return CDbl(Value)
            Exit Function
L0:
            Return 0
        End Function

        Private Function CreateFormatString() As String
            Dim FormatString As String = String.Empty
            Dim I As Integer

            ' Builds IntLen zeros, but never fewer than one: IntLen 0 or 1 gives "0", IntLen 4
            ' gives "0000".
            For I = 1 To IntLen - 1
                FormatString = FormatString & "0"
            Next
            FormatString = FormatString & "0"

            '---Format with thousand separator (must not search for thousand separator, must prepare if region changed, etc)
            If FrmThd Then
                ' Commas are inserted every three digits from the right, stopping before the first
                ' digit. Seven digits give "0,000,000".
                For I = (FormatString.Length - 3) To 1 Step -3
                    FormatString = FormatString.Insert(I, ",")
                Next
                ' With no integer length, a plain grouped pattern is used so no leading zeros are
                ' added.
                If IntLen = 0 Then FormatString = "#,##0"
            End If

            ' Example: IntLen 4, FrmThd on, DecLen 2 gives "0,000" and then "0,000.00"; Format
            ' treats ',' and '.' as the culture's group and decimal placeholders.
            If DecLen > 0 Then
                FormatString = FormatString & "."
                For I = 1 To DecLen
                    FormatString = FormatString & "0"
                Next
            End If
            Return FormatString
        End Function

        ''' <summary>
        ''' Replaces only the first occurrence, and assumes OldChar is one character long.
        ''' </summary>
        Private Function Replace(ByVal Value As String, ByVal OldChar As String, ByVal NewChar As String) As String
            Dim Indx As Integer = InStr(Value, OldChar, CompareMethod.Binary)
            If Indx > 0 Then
                Indx -= 1
                ' Its only caller passes Me.Text as Value, so the tail length taken from Me.Text
                ' matches Value.
                Replace = Value.Substring(0, Indx) & NewChar & Value.Substring(Indx + 1, Me.Text.Length - Indx - 1)
            Else
                Replace = Value
            End If
        End Function
    End Class
End Namespace
