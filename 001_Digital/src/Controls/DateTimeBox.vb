' Shows a date and time as dd/MM/yyyy HH:mm:ss, can be blanked, paints its own background and
' raises OnCheck when focus leaves. Blanking sets CustomFormat to a single space, either on Delete
' or when DateValue is set to an empty string. Closing the calendar restores the full format.
' LastTick is stamped on enter, click, key, value change and calendar close. LostFocus compares
' against LastTick and IsOpen, so OnCheck is skipped right after such an event or while the
' calendar is open.
Namespace Controls

    Public Class DateTimeBox
        Inherits DateTimePicker
#Region "Class level variables"
        Dim LastTick As Int64
        Dim BckCol As Color
        Dim FocusByCode As Boolean
        Dim DayPart As String
        Dim MonthPart As String
        Dim YearPart As String
        Dim PreviousText As String
        Private NotNullValue As Boolean
        Private PrimaryKeyValue As Boolean
        Private SearchKeyValue As Boolean
        Private IsOpen As Boolean
        Const DateFormat = "dd/MM/yyyy HH:mm:ss"
#End Region

        Public Sub New()
            Me.CustomFormat = DateFormat
            Me.Format = DateTimePickerFormat.Custom
            Me.Value = Now
            ' BckCol backs the BackColor override and is the colour the background painting in
            ' WndProc fills with.
            BckCol = SystemColors.Window
        End Sub
#Region "Events"
        Public Delegate Sub CheckHandler(ByVal Sender As Object)
        Public Event OnCheck As CheckHandler
#End Region

#Region "Properties"
        Public Property NotNull() As Boolean
            Get
                Return NotNullValue
            End Get
            Set(ByVal Value As Boolean)
                NotNullValue = Value
            End Set
        End Property
        Public Property [PrimaryKey]() As Boolean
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
        ''' <summary>
        ''' Returns yyyyMMdd HHmmss, 15 characters, while the full format is set and an empty string
        ''' otherwise, so a blanked box reads back empty.
        ''' </summary>
        Public Property DateValue() As String
            Get
                If Me.Format = DateTimePickerFormat.Custom And Me.CustomFormat = DateFormat Then
                    Return Me.Value.ToString("yyyyMMdd HH:mm:ss").Replace(":", "")
                Else
                    Return String.Empty
                End If
            End Get
            Set(ByVal Value As String)
                If Not Value = String.Empty Then
                    Me.Format = DateTimePickerFormat.Custom
                    Me.CustomFormat = DateFormat
                    ' Throws when the string cannot be converted to a date.
                    Me.Value = CType(Value, DateTime)
                Else
                    Me.Format = DateTimePickerFormat.Custom
                    ' Value keeps its previous date while the box shows blank.
                    Me.CustomFormat = " "
                End If
            End Set
        End Property
#End Region

#Region "Event handler"
        Private Sub DateTimeBox_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CloseUp
            LastTick = Environment.TickCount
            Me.Format = DateTimePickerFormat.Custom
            Me.CustomFormat = DateFormat
            IsOpen = False
        End Sub

        Private Sub DateTimeBox_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DropDown
            IsOpen = True
        End Sub

        Private Sub DateTimeBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
            LastTick = Environment.TickCount
        End Sub

        Private Sub DateTimeBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
            LastTick = Environment.TickCount
            If e.KeyCode = Keys.Delete Then
                FocusByCode = True
                Me.Format = DateTimePickerFormat.Custom
                Me.CustomFormat = " "
                FocusByCode = False
            End If
        End Sub

        Private Sub DateTimeBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
            ' For example, a LostFocus 30 ms after CloseUp is ignored, while one 200 ms after the
            ' last key raises OnCheck.
            If Environment.TickCount - LastTick > 50 And Not IsOpen Then
                RaiseEvent OnCheck(Me)
            End If
            ' Stamping here keeps a second LostFocus within 50 ms from raising OnCheck again.
            LastTick = Environment.TickCount
        End Sub

        Private Sub DateTimeBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            LastTick = Environment.TickCount
        End Sub

        ''' <summary>
        ''' The colour is kept in BckCol rather than handed to the base control, and Invalidate
        ''' makes WndProc repaint with it.
        ''' </summary>
        Public Overrides Property BackColor() As System.Drawing.Color
            Get
                Return BckCol
            End Get
            Set(ByVal Value As System.Drawing.Color)
                BckCol = Value
                Me.Invalidate()
            End Set
        End Property

        Private Sub DateTimeBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ValueChanged
            LastTick = Environment.TickCount
        End Sub
#End Region

        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            ' For message 20, WParam is taken as a device context and the client area is filled
            ' with BckCol. That message is not passed to the base procedure; every other message
            ' is.
            If m.Msg = 20 Then
                Dim g As Graphics = Graphics.FromHdc(m.WParam)
                Using b As New SolidBrush(BckCol)
                    g.FillRectangle(b, Me.ClientRectangle)
                End Using
                g.Dispose()
            Else
                MyBase.WndProc(m)
            End If
        End Sub
    End Class
End Namespace
