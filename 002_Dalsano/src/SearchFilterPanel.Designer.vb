<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchFilterPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New Digital.Controls.TextBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox5 = New Digital.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox4 = New Digital.Controls.ComboBoxEx
        Me.Label25 = New System.Windows.Forms.Label
        Me.ComboBox3 = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox4 = New Digital.Controls.TextBoxEx
        Me.TextBox3 = New Digital.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DateBox4 = New Digital.Controls.DateBox
        Me.DateBox3 = New Digital.Controls.DateBox
        Me.TextBox2 = New Digital.Controls.TextBoxEx
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx
        Me.Label23 = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.DropDown2 = New Digital.Controls.DropDownEx
        Me.DropDown1 = New Digital.Controls.DropDownEx
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.DateBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.DropDown2)
        Me.GroupBox1.Controls.Add(Me.DropDown1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(738, 192)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(605, 51)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = False
        Me.TextBox1.Size = New System.Drawing.Size(120, 73)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = "descrcatf"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(602, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Note"
        '
        'ComboBox5
        '
        Me.ComboBox5.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.ComboBox5.DisplayMember = "Descr"
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(90, 155)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.NotNull = False
        Me.ComboBox5.PrimaryKey = False
        Me.ComboBox5.SearchKey = False
        Me.ComboBox5.Size = New System.Drawing.Size(227, 21)
        Me.ComboBox5.TabIndex = 15
        Me.ComboBox5.Tag = "idmodlegge"
        Me.ComboBox5.ValueMember = "Code"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Legge"
        '
        'ComboBox4
        '
        Me.ComboBox4.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.ComboBox4.DisplayMember = "Descr"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(605, 155)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.NotNull = True
        Me.ComboBox4.PrimaryKey = False
        Me.ComboBox4.SearchKey = False
        Me.ComboBox4.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox4.TabIndex = 20
        Me.ComboBox4.Tag = "TIPOCALCOLO"
        Me.ComboBox4.ValueMember = "Code"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(602, 132)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Tipo 2"
        '
        'ComboBox3
        '
        Me.ComboBox3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.ComboBox3.DisplayMember = "Descr"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(90, 129)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.NotNull = False
        Me.ComboBox3.PrimaryKey = False
        Me.ComboBox3.SearchKey = False
        Me.ComboBox3.Size = New System.Drawing.Size(227, 21)
        Me.ComboBox3.TabIndex = 13
        Me.ComboBox3.Tag = "idtipocalc"
        Me.ComboBox3.ValueMember = "Code"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Tipo 1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.DateBox4)
        Me.GroupBox2.Controls.Add(Me.DateBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.DateBox2)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(332, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 108)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Label6"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Lavoro"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(58, 79)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.NotNull = False
        Me.TextBox4.PrimaryKey = False
        Me.TextBox4.SearchKey = True
        Me.TextBox4.Size = New System.Drawing.Size(47, 20)
        Me.TextBox4.TabIndex = 9
        Me.TextBox4.Table = Nothing
        Me.TextBox4.Tag = "NPREVDST"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(58, 53)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.NotNull = False
        Me.TextBox3.PrimaryKey = False
        Me.TextBox3.SearchKey = True
        Me.TextBox3.Size = New System.Drawing.Size(47, 20)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Table = Nothing
        Me.TextBox3.Tag = "NLAVORODST"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(111, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Data"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(111, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Data"
        '
        'DateBox4
        '
        Me.DateBox4.CustomFormat = "dd/MM/yyyy"
        Me.DateBox4.DateValue = ""
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox4.Location = New System.Drawing.Point(147, 79)
        Me.DateBox4.Name = "DateBox4"
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = ""
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(100, 20)
        Me.DateBox4.TabIndex = 11
        Me.DateBox4.Tag = "DATAOBBPREVDST"
        Me.DateBox4.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'DateBox3
        '
        Me.DateBox3.CustomFormat = "dd/MM/yyyy"
        Me.DateBox3.DateValue = ""
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox3.Location = New System.Drawing.Point(147, 53)
        Me.DateBox3.Name = "DateBox3"
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = ""
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(100, 20)
        Me.DateBox3.TabIndex = 7
        Me.DateBox3.Tag = "DATAOBBLAVORODST"
        Me.DateBox3.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(58, 27)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.NotNull = False
        Me.TextBox2.PrimaryKey = False
        Me.TextBox2.SearchKey = True
        Me.TextBox2.Size = New System.Drawing.Size(47, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Table = Nothing
        Me.TextBox2.Tag = "NLAVOROESTER"
        '
        'DateBox2
        '
        Me.DateBox2.CustomFormat = "dd/MM/yyyy"
        Me.DateBox2.DateValue = ""
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox2.Location = New System.Drawing.Point(147, 27)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = ""
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(100, 20)
        Me.DateBox2.TabIndex = 3
        Me.DateBox2.Tag = "DATAOBBLAVOROESTERO"
        Me.DateBox2.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Lavoro"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(111, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Data"
        '
        'DateBox1
        '
        Me.DateBox1.CustomFormat = "dd/MM/yyyy"
        Me.DateBox1.DateValue = ""
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox1.Location = New System.Drawing.Point(216, 24)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = True
        Me.DateBox1.NumericValue = ""
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(100, 20)
        Me.DateBox1.TabIndex = 3
        Me.DateBox1.Tag = "datafine"
        Me.DateBox1.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(172, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data"
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.ComboBox2.DisplayMember = "Descr"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(90, 77)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.NotNull = True
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = False
        Me.ComboBox2.Size = New System.Drawing.Size(227, 21)
        Me.ComboBox2.TabIndex = 9
        Me.ComboBox2.Tag = "idcontrprev"
        Me.ComboBox2.ValueMember = "Code"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Contratto"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(14, 106)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(45, 13)
        Me.LinkLabel2.TabIndex = 10
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Azienda"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(15, 54)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 13)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel2"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DropDown2
        '
        Me.DropDown2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.DropDown2.DisplayMember = "ali_ragsoc2"
        Me.DropDown2.FormattingEnabled = True
        Me.DropDown2.Location = New System.Drawing.Point(90, 103)
        Me.DropDown2.LookupMember = "ali_ragsoc2"
        Me.DropDown2.MinSearchLength = 1
        Me.DropDown2.Name = "DropDown2"
        Me.DropDown2.NotNull = True
        Me.DropDown2.PrimaryKey = False
        Me.DropDown2.SearchKey = True
        Me.DropDown2.Size = New System.Drawing.Size(227, 21)
        Me.DropDown2.TabIndex = 11
        Me.DropDown2.TableName = "aziende"
        Me.DropDown2.Tag = "idazienda"
        Me.DropDown2.ValueMember = "Code"
        '
        'DropDown1
        '
        Me.DropDown1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.DropDown1.DisplayMember = "codett"
        Me.DropDown1.FormattingEnabled = True
        Me.DropDown1.Location = New System.Drawing.Point(90, 51)
        Me.DropDown1.LookupMember = "codett"
        Me.DropDown1.MinSearchLength = 1
        Me.DropDown1.Name = "DropDown1"
        Me.DropDown1.NotNull = True
        Me.DropDown1.PrimaryKey = False
        Me.DropDown1.SearchKey = True
        Me.DropDown1.Size = New System.Drawing.Size(227, 21)
        Me.DropDown1.TabIndex = 5
        Me.DropDown1.TableName = "rifen"
        Me.DropDown1.Tag = "RIFERMENT"
        Me.DropDown1.ValueMember = "Code"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.StringValue
        Me.ComboBox1.DisplayMember = "Descr"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(332, 51)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = True
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = True
        Me.ComboBox1.Size = New System.Drawing.Size(261, 21)
        Me.ComboBox1.TabIndex = 7
        Me.ComboBox1.Tag = "IDMACROVOCE"
        Me.ComboBox1.ValueMember = "Code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(329, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Macro Voce contabile"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(90, 25)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "Code"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'SearchFilterPanel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SearchFilterPanel"
        Me.Size = New System.Drawing.Size(745, 200)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents TextBox2 As Digital.Controls.TextBoxEx
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents DropDown2 As Digital.Controls.DropDownEx
    Friend WithEvents DropDown1 As Digital.Controls.DropDownEx
    Friend WithEvents ComboBox2 As Digital.Controls.ComboBoxEx
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents ComboBox3 As Digital.Controls.ComboBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As Digital.Controls.ComboBoxEx
    Private WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As Digital.Controls.ComboBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents TextBox4 As Digital.Controls.TextBoxEx
    Private WithEvents TextBox3 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox

End Class
