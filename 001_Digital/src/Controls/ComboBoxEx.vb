Imports Digital.Database
Imports Digital.ApplicationData

Namespace Controls
    ''' <summary>
    ''' Combo box filled from a query. Each row becomes an ItemObject: the ValueMember column (else the
    ''' first column) is the data, the DisplayMember column (else the second, or the first) the text.
    ''' An empty item is added first.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        ''' <summary>
        ''' Tells FrmBase whether the selected data goes into SQL as a number or as a quoted string.
        ''' The designers write many names for the two kinds.
        ''' </summary>
        Public Enum CodeDataTypeValues
            StringType = 0
            NumericType = 1
            [String] = StringType
            Text = StringType
            STR = StringType
            StringValue = StringType
            Alphanumeric = StringType
            DoubleQuote = StringType
            CharValue = StringType
            ObjectOnly = StringType
            IsText = StringType
            NiuDateTypes = StringType
            noCodeData = StringType
            None = StringType
            Not_definied = StringType
            String_ = StringType
            String_Type = StringType
            名稱 = StringType
            Numeric = NumericType
            [Integer] = NumericType
            Number = NumericType
            DBNumeric = NumericType
            [BYTE] = NumericType
            ftInteger = NumericType
            Numerator = NumericType
            System_Byte = NumericType
        End Enum

        Private NotNullValue As Boolean
        Private PrimaryKeyValue As Boolean
        Private SearchKeyValue As Boolean
        Private CodeDataTypeValue As CodeDataTypeValues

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
        Public Property CodeDataType() As CodeDataTypeValues
            Get
                Return CodeDataTypeValue
            End Get
            Set(ByVal Value As CodeDataTypeValues)
                CodeDataTypeValue = Value
            End Set
        End Property

        Public Sub LoadData(ByVal Sql As String)
            Dim Db As New DBase
            Me.Items.Clear()
            Me.Items.Add(New ItemObject)
            Call Db.Start(DbEnv)
            ' A bare table name loads that table's rows.
            If Not Sql.Contains(" ") Then Sql = "SELECT * FROM " & Sql
            Db.SQL(Sql)
            If Db.IsError Then Exit Sub
            Dim DataCol As Object = IIf(Me.ValueMember = String.Empty, 0, Me.ValueMember)
            Dim TextCol As Object = IIf(Me.DisplayMember = String.Empty, IIf(Db.Columns > 1, 1, 0), Me.DisplayMember)
            While Db.Rows > 0 AndAlso Not Db.EndOfFile
                Me.Items.Add(New ItemObject(Db.GetValue(TextCol), Db.GetValue(DataCol)))
                Db.MoveNext()
            End While
        End Sub

        Public Sub SelectItemByData(ByVal Data As String)
            For Each I As ItemObject In Me.Items
                If I.Data = Data Then
                    Me.SelectedItem = I
                    Exit Sub
                End If
            Next
            Me.SelectedIndex = -1
        End Sub
    End Class
End Namespace
