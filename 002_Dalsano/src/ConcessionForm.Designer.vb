<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConcessionForm
    Inherits Digital.Forms.FrmBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConcessionForm))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.StartDateBox = New Digital.Controls.DateBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LinkGroup = New System.Windows.Forms.GroupBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.OutputGroup = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.QuantityBox = New Digital.Controls.NumberBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ServiceComboBox = New Digital.Controls.ComboBoxEx
        Me.AmountGroup = New System.Windows.Forms.GroupBox
        Me.SearchNumberBox = New Digital.Controls.NumberBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.YearSearchBox = New Digital.Controls.NumberBox
        Me.SpecialCheckBox = New System.Windows.Forms.CheckBox
        Me.ExpiryDescription = New Digital.Controls.LabelEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.Descr1 = New Digital.Controls.LabelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ValueBox = New Digital.Controls.NumberBox
        Me.ServiceDescription = New Digital.Controls.LabelEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumberBox2 = New Digital.Controls.NumberBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.FromDateBox = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.PeriodDescription = New Digital.Controls.LabelEx
        Me.Label21 = New System.Windows.Forms.Label
        Me.PrintButton = New System.Windows.Forms.Button
        Me.InvoiceButton = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.LinkGroup.SuspendLayout()
        Me.OutputGroup.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.AmountGroup.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(816, 412)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "")
        Me.Images.Images.SetKeyName(1, "is_active.png")
        Me.Images.Images.SetKeyName(2, "printer.png")
        Me.Images.Images.SetKeyName(3, "rel_backward.png")
        Me.Images.Images.SetKeyName(4, "rel_forward.png")
        Me.Images.Images.SetKeyName(5, "barcode.png")
        Me.Images.Images.SetKeyName(6, "button_cancel.png")
        Me.Images.Images.SetKeyName(7, "button_ok.png")
        Me.Images.Images.SetKeyName(8, "edit_remove.png")
        Me.Images.Images.SetKeyName(9, "behavior_no.png")
        Me.Images.Images.SetKeyName(10, "up.png")
        Me.Images.Images.SetKeyName(11, "recupera.png")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(816, 15)
        Me.GraphicLabel1.Text = "Prestazione"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 467)
        Me.GraphicLabel2.Size = New System.Drawing.Size(816, 15)
        Me.GraphicLabel2.TabIndex = 4
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.Size = New System.Drawing.Size(816, 412)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(721, 487)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(630, 487)
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Data Fine Periodo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(85, 21)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "CODICE_402"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = ""
        '
        'StartDateBox
        '
        Me.StartDateBox.CustomFormat = "dd/MM/yyyy"
        Me.StartDateBox.DateValue = String.Empty
        Me.StartDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDateBox.Location = New System.Drawing.Point(150, 47)
        Me.StartDateBox.Name = "StartDateBox"
        Me.StartDateBox.NotNull = True
        Me.StartDateBox.NumericValue = String.Empty
        Me.StartDateBox.PrimaryKey = False
        Me.StartDateBox.SearchKey = False
        Me.StartDateBox.Size = New System.Drawing.Size(100, 20)
        Me.StartDateBox.TabIndex = 3
        Me.StartDateBox.Tag = "D_PEND"
        Me.StartDateBox.Value = New Date(2009, 4, 27, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Data Inizio Periodo"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(56, 22)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(515, 59)
        Me.TextBoxEx2.TabIndex = 1
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LinkGroup)
        Me.GroupBox1.Controls.Add(Me.OutputGroup)
        Me.GroupBox1.Controls.Add(Me.DetailsGroup)
        Me.GroupBox1.Controls.Add(Me.AmountGroup)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(801, 388)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Riga"
        '
        'LinkGroup
        '
        Me.LinkGroup.Controls.Add(Me.LinkLabel1)
        Me.LinkGroup.Controls.Add(Me.Label11)
        Me.LinkGroup.Location = New System.Drawing.Point(11, 247)
        Me.LinkGroup.Name = "LinkGroup"
        Me.LinkGroup.Size = New System.Drawing.Size(182, 117)
        Me.LinkGroup.TabIndex = 3
        Me.LinkGroup.TabStop = False
        Me.LinkGroup.Text = "Nota di credito"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(101, 28)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(82, 13)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Documenti plus"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Documenti plus"
        '
        'OutputGroup
        '
        Me.OutputGroup.Controls.Add(Me.Label14)
        Me.OutputGroup.Controls.Add(Me.CheckBox2)
        Me.OutputGroup.Controls.Add(Me.TextBoxEx2)
        Me.OutputGroup.Location = New System.Drawing.Point(199, 247)
        Me.OutputGroup.Name = "OutputGroup"
        Me.OutputGroup.Size = New System.Drawing.Size(591, 116)
        Me.OutputGroup.TabIndex = 4
        Me.OutputGroup.TabStop = False
        Me.OutputGroup.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Anno"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(19, 93)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Tag = ""
        Me.CheckBox2.Text = "Trasferimento"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.DetailsGroup.Controls.Add(Me.Label10)
        Me.DetailsGroup.Controls.Add(Me.QuantityBox)
        Me.DetailsGroup.Controls.Add(Me.Label7)
        Me.DetailsGroup.Controls.Add(Me.Label16)
        Me.DetailsGroup.Controls.Add(Me.ServiceComboBox)
        Me.DetailsGroup.Location = New System.Drawing.Point(290, 111)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(500, 130)
        Me.DetailsGroup.TabIndex = 2
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = ""
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(94, 73)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(385, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "NOTE_197"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "N. Riferim."
        '
        'QuantityBox
        '
        Me.QuantityBox.AllowNegative = False
        Me.QuantityBox.AutoIncrement = False
        Me.QuantityBox.DecimalLength = 2
        Me.QuantityBox.FormatThousand = False
        Me.QuantityBox.IntegerLength = 0
        Me.QuantityBox.Location = New System.Drawing.Point(94, 47)
        Me.QuantityBox.Multiline = True
        Me.QuantityBox.Name = "QuantityBox"
        Me.QuantityBox.NotNull = False
        Me.QuantityBox.Number = 0
        Me.QuantityBox.PrimaryKey = False
        Me.QuantityBox.SearchKey = False
        Me.QuantityBox.Size = New System.Drawing.Size(89, 20)
        Me.QuantityBox.TabIndex = 3
        Me.QuantityBox.Table = Nothing
        Me.QuantityBox.Tag = "NUM_FATT"
        Me.QuantityBox.Text = "0"
        Me.QuantityBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.QuantityBox.Value = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Numero"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Codice Lavoro"
        '
        'ServiceComboBox
        '
        Me.ServiceComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ServiceComboBox.DisplayMember = "DESCR1_402"
        Me.ServiceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServiceComboBox.FormattingEnabled = True
        Me.ServiceComboBox.Location = New System.Drawing.Point(94, 21)
        Me.ServiceComboBox.Name = "ServiceComboBox"
        Me.ServiceComboBox.NotNull = True
        Me.ServiceComboBox.PrimaryKey = False
        Me.ServiceComboBox.SearchKey = False
        Me.ServiceComboBox.Size = New System.Drawing.Size(386, 21)
        Me.ServiceComboBox.TabIndex = 1
        Me.ServiceComboBox.Tag = "TIPO"
        Me.ServiceComboBox.ValueMember = "CODICE_402"
        '
        'AmountGroup
        '
        Me.AmountGroup.Controls.Add(Me.SearchNumberBox)
        Me.AmountGroup.Controls.Add(Me.Label13)
        Me.AmountGroup.Controls.Add(Me.YearSearchBox)
        Me.AmountGroup.Controls.Add(Me.SpecialCheckBox)
        Me.AmountGroup.Controls.Add(Me.ExpiryDescription)
        Me.AmountGroup.Controls.Add(Me.Label9)
        Me.AmountGroup.Controls.Add(Me.Descr1)
        Me.AmountGroup.Controls.Add(Me.Label3)
        Me.AmountGroup.Controls.Add(Me.Label1)
        Me.AmountGroup.Controls.Add(Me.NumberBox1)
        Me.AmountGroup.Controls.Add(Me.Label4)
        Me.AmountGroup.Controls.Add(Me.ValueBox)
        Me.AmountGroup.Controls.Add(Me.ServiceDescription)
        Me.AmountGroup.Controls.Add(Me.Label6)
        Me.AmountGroup.Controls.Add(Me.NumberBox2)
        Me.AmountGroup.Location = New System.Drawing.Point(11, 23)
        Me.AmountGroup.Name = "AmountGroup"
        Me.AmountGroup.Size = New System.Drawing.Size(779, 82)
        Me.AmountGroup.TabIndex = 0
        Me.AmountGroup.TabStop = False
        Me.AmountGroup.Text = "Assistenza domiciliare"
        '
        'SearchNumberBox
        '
        Me.SearchNumberBox.AllowNegative = False
        Me.SearchNumberBox.AutoIncrement = False
        Me.SearchNumberBox.DecimalLength = 0
        Me.SearchNumberBox.FormatThousand = False
        Me.SearchNumberBox.IntegerLength = 0
        Me.SearchNumberBox.Location = New System.Drawing.Point(346, 50)
        Me.SearchNumberBox.Multiline = True
        Me.SearchNumberBox.Name = "SearchNumberBox"
        Me.SearchNumberBox.NotNull = True
        Me.SearchNumberBox.Number = 0
        Me.SearchNumberBox.PrimaryKey = False
        Me.SearchNumberBox.SearchKey = True
        Me.SearchNumberBox.Size = New System.Drawing.Size(45, 20)
        Me.SearchNumberBox.TabIndex = 9
        Me.SearchNumberBox.Table = Nothing
        Me.SearchNumberBox.Tag = "PRG_PRESTAZIONE"
        Me.SearchNumberBox.Text = "0"
        Me.SearchNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SearchNumberBox.Value = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(150, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Prog. Data doc. invoicing"
        '
        'YearSearchBox
        '
        Me.YearSearchBox.AllowNegative = False
        Me.YearSearchBox.AutoIncrement = False
        Me.YearSearchBox.DecimalLength = 0
        Me.YearSearchBox.FormatThousand = False
        Me.YearSearchBox.IntegerLength = 0
        Me.YearSearchBox.Location = New System.Drawing.Point(300, 50)
        Me.YearSearchBox.Multiline = True
        Me.YearSearchBox.Name = "YearSearchBox"
        Me.YearSearchBox.NotNull = True
        Me.YearSearchBox.Number = 0
        Me.YearSearchBox.PrimaryKey = False
        Me.YearSearchBox.SearchKey = True
        Me.YearSearchBox.Size = New System.Drawing.Size(40, 20)
        Me.YearSearchBox.TabIndex = 8
        Me.YearSearchBox.Table = Nothing
        Me.YearSearchBox.Tag = ""
        Me.YearSearchBox.Text = "0"
        Me.YearSearchBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.YearSearchBox.Value = "0"
        '
        'SpecialCheckBox
        '
        Me.SpecialCheckBox.AutoSize = True
        Me.SpecialCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SpecialCheckBox.Location = New System.Drawing.Point(649, 54)
        Me.SpecialCheckBox.Name = "SpecialCheckBox"
        Me.SpecialCheckBox.Size = New System.Drawing.Size(109, 17)
        Me.SpecialCheckBox.TabIndex = 14
        Me.SpecialCheckBox.Tag = "BLOCCATO_199"
        Me.SpecialCheckBox.Text = "Sostitutiva in n."
        Me.SpecialCheckBox.UseVisualStyleBackColor = True
        '
        'ExpiryDescription
        '
        Me.ExpiryDescription.BackColor = System.Drawing.Color.White
        Me.ExpiryDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExpiryDescription.Location = New System.Drawing.Point(520, 50)
        Me.ExpiryDescription.LookupCode = "D_PEND"
        Me.ExpiryDescription.LookupValue = "xX1"
        Me.ExpiryDescription.Name = "ExpiryDescription"
        Me.ExpiryDescription.Size = New System.Drawing.Size(110, 20)
        Me.ExpiryDescription.TabIndex = 13
        Me.ExpiryDescription.Table = Nothing
        Me.ExpiryDescription.Tag = String.Empty
        Me.ExpiryDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(412, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = ""
        '
        'Descr1
        '
        Me.Descr1.BackColor = System.Drawing.Color.White
        Me.Descr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descr1.Location = New System.Drawing.Point(85, 50)
        Me.Descr1.LookupCode = "D_PEND"
        Me.Descr1.LookupValue = "xX1"
        Me.Descr1.Name = "Descr1"
        Me.Descr1.Size = New System.Drawing.Size(50, 20)
        Me.Descr1.TabIndex = 6
        Me.Descr1.Table = Nothing
        Me.Descr1.Tag = "PROGRESSIVO"
        Me.Descr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(412, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Codice Prestazione"
        '
        'ValueBox
        '
        Me.ValueBox.AllowNegative = False
        Me.ValueBox.AutoIncrement = False
        Me.ValueBox.DecimalLength = 0
        Me.ValueBox.FormatThousand = False
        Me.ValueBox.IntegerLength = 0
        Me.ValueBox.Location = New System.Drawing.Point(346, 20)
        Me.ValueBox.Multiline = True
        Me.ValueBox.Name = "ValueBox"
        Me.ValueBox.NotNull = True
        Me.ValueBox.Number = 0
        Me.ValueBox.PrimaryKey = False
        Me.ValueBox.SearchKey = False
        Me.ValueBox.Size = New System.Drawing.Size(45, 20)
        Me.ValueBox.TabIndex = 4
        Me.ValueBox.Table = Nothing
        Me.ValueBox.Tag = "TIPO_CONT"
        Me.ValueBox.Text = "0"
        Me.ValueBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ValueBox.Value = "0"
        '
        'ServiceDescription
        '
        Me.ServiceDescription.BackColor = System.Drawing.Color.White
        Me.ServiceDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ServiceDescription.Location = New System.Drawing.Point(520, 21)
        Me.ServiceDescription.LookupCode = "D_PEND"
        Me.ServiceDescription.LookupValue = "xX1"
        Me.ServiceDescription.Name = "ServiceDescription"
        Me.ServiceDescription.Size = New System.Drawing.Size(184, 20)
        Me.ServiceDescription.TabIndex = 11
        Me.ServiceDescription.Table = Nothing
        Me.ServiceDescription.Tag = "DESCR1_106"
        Me.ServiceDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(150, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Tipo-Numero-Progress"
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(300, 20)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = "NumberBox2"
        Me.NumberBox2.NotNull = True
        Me.NumberBox2.Number = 0
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = False
        Me.NumberBox2.Size = New System.Drawing.Size(40, 20)
        Me.NumberBox2.TabIndex = 3
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = "NUM_ASS_DOM"
        Me.NumberBox2.Text = "0"
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FromDateBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.StartDateBox)
        Me.GroupBox2.Controls.Add(Me.DateBox2)
        Me.GroupBox2.Controls.Add(Me.PeriodDescription)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 130)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'FromDateBox
        '
        Me.FromDateBox.CustomFormat = "dd/MM/yyyy"
        Me.FromDateBox.DateValue = String.Empty
        Me.FromDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.FromDateBox.Location = New System.Drawing.Point(150, 21)
        Me.FromDateBox.Name = "FromDateBox"
        Me.FromDateBox.NotNull = True
        Me.FromDateBox.NumericValue = String.Empty
        Me.FromDateBox.PrimaryKey = False
        Me.FromDateBox.SearchKey = False
        Me.FromDateBox.Size = New System.Drawing.Size(100, 20)
        Me.FromDateBox.TabIndex = 1
        Me.FromDateBox.Tag = "D_DOC"
        Me.FromDateBox.Value = New Date(2009, 4, 27, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.CustomFormat = "dd/MM/yyyy"
        Me.DateBox2.DateValue = String.Empty
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox2.Location = New System.Drawing.Point(150, 73)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = String.Empty
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(100, 20)
        Me.DateBox2.TabIndex = 5
        Me.DateBox2.Tag = ""
        Me.DateBox2.Value = New Date(2009, 4, 27, 0, 0, 0, 0)
        '
        'PeriodDescription
        '
        Me.PeriodDescription.BackColor = System.Drawing.Color.White
        Me.PeriodDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PeriodDescription.Location = New System.Drawing.Point(150, 99)
        Me.PeriodDescription.LookupCode = "D_PEND"
        Me.PeriodDescription.LookupValue = "xX1"
        Me.PeriodDescription.Name = "PeriodDescription"
        Me.PeriodDescription.Size = New System.Drawing.Size(100, 20)
        Me.PeriodDescription.TabIndex = 7
        Me.PeriodDescription.Table = Nothing
        Me.PeriodDescription.Tag = "DESCR1_152"
        Me.PeriodDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 77)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Tipologia"
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.Image = ImageResources.GetImage43()
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.Location = New System.Drawing.Point(125, 485)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(145, 24)
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Stampa bollo"
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'InvoiceButton
        '
        Me.InvoiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InvoiceButton.Image = ImageResources.GetImage42()
        Me.InvoiceButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InvoiceButton.Location = New System.Drawing.Point(276, 485)
        Me.InvoiceButton.Name = "InvoiceButton"
        Me.InvoiceButton.Size = New System.Drawing.Size(145, 24)
        Me.InvoiceButton.TabIndex = 8
        Me.InvoiceButton.Text = "Recupera indicatori"
        Me.InvoiceButton.UseVisualStyleBackColor = True
        Me.InvoiceButton.Visible = False
        '
        'ConcessionForm
        '
        Me.ClientSize = New System.Drawing.Size(816, 513)
        Me.Controls.Add(Me.InvoiceButton)
        Me.Controls.Add(Me.PrintButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm612"
        Me.Text = "Letture semirapide"
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.PrintButton, 0)
        Me.Controls.SetChildIndex(Me.InvoiceButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.LinkGroup.ResumeLayout(False)
        Me.LinkGroup.PerformLayout()
        Me.OutputGroup.ResumeLayout(False)
        Me.OutputGroup.PerformLayout()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.AmountGroup.ResumeLayout(False)
        Me.AmountGroup.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StartDateBox As Digital.Controls.DateBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents AmountGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PeriodDescription As Digital.Controls.LabelEx
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents QuantityBox As Digital.Controls.NumberBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ValueBox As Digital.Controls.NumberBox
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ServiceComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents ServiceDescription As Digital.Controls.LabelEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Friend WithEvents Descr1 As Digital.Controls.LabelEx
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OutputGroup As System.Windows.Forms.GroupBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ExpiryDescription As Digital.Controls.LabelEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents FromDateBox As Digital.Controls.DateBox
    Friend WithEvents SpecialCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LinkGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents InvoiceButton As System.Windows.Forms.Button
    Friend WithEvents SearchNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents YearSearchBox As Digital.Controls.NumberBox
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox

End Class
