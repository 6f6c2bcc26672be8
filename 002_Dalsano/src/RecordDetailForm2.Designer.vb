<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordDetailForm2
    Inherits Digital.Forms.FrmBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordDetailForm2))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CodeNumberBox = New Digital.Controls.NumberBox
        Me.CategoryComboBox = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.StartDateBox = New Digital.Controls.DateBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.RecordNumberBox = New Digital.Controls.NumberBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.FooterGroupBox = New System.Windows.Forms.GroupBox
        Me.ItemsListView = New Digital.Controls.ListViewEx
        Me.RightGroupBox = New System.Windows.Forms.GroupBox
        Me.DecimalNumberBox = New Digital.Controls.NumberBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.HeaderGroupBox = New System.Windows.Forms.GroupBox
        Me.SequenceNumberBox = New Digital.Controls.NumberBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.OrderNumberBox = New Digital.Controls.NumberBox
        Me.ArchivedCheckBox = New System.Windows.Forms.CheckBox
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox
        Me.ElementLink = New System.Windows.Forms.LinkLabel
        Me.ProgressiveNumberBox = New Digital.Controls.NumberBox
        Me.LookupLabelEx = New Digital.Controls.LabelEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.YearNumberBox = New Digital.Controls.NumberBox
        Me.LeftGroupBox = New System.Windows.Forms.GroupBox
        Me.CodeLookupLabelEx = New Digital.Controls.LabelEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.DocumentDateBox = New Digital.Controls.DateBox
        Me.EndDateBox = New Digital.Controls.DateBox
        Me.SecondLookupLabelEx = New Digital.Controls.LabelEx
        Me.Label21 = New System.Windows.Forms.Label
        Me.EditButton = New System.Windows.Forms.Button
        Me.PreviewButton = New System.Windows.Forms.Button
        Me.ExportCheckBox = New System.Windows.Forms.CheckBox
        Me.MainPanel.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        Me.FooterGroupBox.SuspendLayout()
        Me.RightGroupBox.SuspendLayout()
        Me.HeaderGroupBox.SuspendLayout()
        Me.LeftGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(820, 412)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "")
        Me.Images.Images.SetKeyName(1, "")
        Me.Images.Images.SetKeyName(2, "")
        Me.Images.Images.SetKeyName(3, "")
        Me.Images.Images.SetKeyName(4, "")
        Me.Images.Images.SetKeyName(5, "")
        Me.Images.Images.SetKeyName(6, "")
        Me.Images.Images.SetKeyName(7, "")
        Me.Images.Images.SetKeyName(8, "")
        Me.Images.Images.SetKeyName(9, "")
        Me.Images.Images.SetKeyName(10, "")
        Me.Images.Images.SetKeyName(11, "")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(820, 15)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 467)
        Me.GraphicLabel2.Size = New System.Drawing.Size(820, 15)
        Me.GraphicLabel2.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MainGroupBox)
        Me.MainPanel.Size = New System.Drawing.Size(820, 412)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(729, 487)
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(639, 487)
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 487)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "num di competenza"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "num.N"
        '
        'CodeNumberBox
        '
        Me.CodeNumberBox.AllowNegative = False
        Me.CodeNumberBox.AutoIncrement = False
        Me.CodeNumberBox.DecimalLength = 0
        Me.CodeNumberBox.FormatThousand = False
        Me.CodeNumberBox.IntegerLength = 0
        Me.CodeNumberBox.Location = New System.Drawing.Point(150, 25)
        Me.CodeNumberBox.Multiline = True
        Me.CodeNumberBox.Name = "CodeNumberBox"
        Me.CodeNumberBox.NotNull = True
        Me.CodeNumberBox.Number = 0
        Me.CodeNumberBox.PrimaryKey = True
        Me.CodeNumberBox.SearchKey = False
        Me.CodeNumberBox.Size = New System.Drawing.Size(60, 20)
        Me.CodeNumberBox.TabIndex = 1
        Me.CodeNumberBox.Table = Nothing
        Me.CodeNumberBox.Tag = "num_pratica"
        Me.CodeNumberBox.Text = "-1"
        Me.CodeNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CodeNumberBox.Value = "-1"
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.CategoryComboBox.DisplayMember = "descr"
        Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(392, 25)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.NotNull = True
        Me.CategoryComboBox.PrimaryKey = False
        Me.CategoryComboBox.SearchKey = True
        Me.CategoryComboBox.Size = New System.Drawing.Size(260, 21)
        Me.CategoryComboBox.TabIndex = 9
        Me.CategoryComboBox.Tag = "idtipo"
        Me.CategoryComboBox.ValueMember = "num_pratica"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(274, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "num. competenza"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Data ricevimento"
        '
        'StartDateBox
        '
        Me.StartDateBox.CustomFormat = "dd/MM/yyyy"
        Me.StartDateBox.DateValue = System.String.Empty
        Me.StartDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDateBox.Location = New System.Drawing.Point(134, 45)
        Me.StartDateBox.Name = "StartDateBox"
        Me.StartDateBox.NotNull = True
        Me.StartDateBox.NumericValue = System.String.Empty
        Me.StartDateBox.PrimaryKey = False
        Me.StartDateBox.SearchKey = False
        Me.StartDateBox.Size = New System.Drawing.Size(100, 20)
        Me.StartDateBox.TabIndex = 3
        Me.StartDateBox.Tag = "data_firma"
        Me.StartDateBox.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Data scadenza"
        '
        'RecordNumberBox
        '
        Me.RecordNumberBox.AllowNegative = False
        Me.RecordNumberBox.AutoIncrement = False
        Me.RecordNumberBox.DecimalLength = 0
        Me.RecordNumberBox.FormatThousand = False
        Me.RecordNumberBox.IntegerLength = 0
        Me.RecordNumberBox.Location = New System.Drawing.Point(215, 50)
        Me.RecordNumberBox.Multiline = True
        Me.RecordNumberBox.Name = "RecordNumberBox"
        Me.RecordNumberBox.NotNull = True
        Me.RecordNumberBox.Number = 0
        Me.RecordNumberBox.PrimaryKey = False
        Me.RecordNumberBox.SearchKey = True
        Me.RecordNumberBox.Size = New System.Drawing.Size(45, 20)
        Me.RecordNumberBox.TabIndex = 4
        Me.RecordNumberBox.Table = Nothing
        Me.RecordNumberBox.Tag = StringTable.Resolve(-1070158450)
        Me.RecordNumberBox.Text = "-1"
        Me.RecordNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RecordNumberBox.Value = "-1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(274, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "tipo di atto"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Titolo"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(76, 45)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(255, 72)
        Me.TextBoxEx2.TabIndex = 3
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "titolo"
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroupBox.Controls.Add(Me.FooterGroupBox)
        Me.MainGroupBox.Controls.Add(Me.RightGroupBox)
        Me.MainGroupBox.Controls.Add(Me.HeaderGroupBox)
        Me.MainGroupBox.Controls.Add(Me.LeftGroupBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(10, 10)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(795, 395)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Scheda"
        '
        'FooterGroupBox
        '
        Me.FooterGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterGroupBox.Controls.Add(Me.ItemsListView)
        Me.FooterGroupBox.Location = New System.Drawing.Point(15, 280)
        Me.FooterGroupBox.Name = "FooterGroupBox"
        Me.FooterGroupBox.Size = New System.Drawing.Size(762, 110)
        Me.FooterGroupBox.TabIndex = 3
        Me.FooterGroupBox.TabStop = False
        Me.FooterGroupBox.Text = "Corrispondenza a cui si risponde"
        '
        'ItemsListView
        '
        Me.ItemsListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Inherit
        Me.ItemsListView.GridLines = True
        Me.ItemsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ItemsListView.Location = New System.Drawing.Point(10, 25)
        Me.ItemsListView.Name = "ItemsListView"
        Me.ItemsListView.Size = New System.Drawing.Size(742, 75)
        Me.ItemsListView.TabIndex = 0
        Me.ItemsListView.UseCompatibleStateImageBehavior = False
        Me.ItemsListView.View = System.Windows.Forms.View.Details
        '
        'RightGroupBox
        '
        Me.RightGroupBox.Controls.Add(Me.TextBoxEx2)
        Me.RightGroupBox.Controls.Add(Me.DecimalNumberBox)
        Me.RightGroupBox.Controls.Add(Me.Label7)
        Me.RightGroupBox.Controls.Add(Me.Label17)
        Me.RightGroupBox.Location = New System.Drawing.Point(389, 140)
        Me.RightGroupBox.Name = "RightGroupBox"
        Me.RightGroupBox.Size = New System.Drawing.Size(388, 130)
        Me.RightGroupBox.TabIndex = 2
        Me.RightGroupBox.TabStop = False
        Me.RightGroupBox.Text = "Riferimenti"
        '
        'DecimalNumberBox
        '
        Me.DecimalNumberBox.AllowNegative = False
        Me.DecimalNumberBox.AutoIncrement = False
        Me.DecimalNumberBox.DecimalLength = 2
        Me.DecimalNumberBox.FormatThousand = False
        Me.DecimalNumberBox.IntegerLength = 0
        Me.DecimalNumberBox.Location = New System.Drawing.Point(76, 20)
        Me.DecimalNumberBox.Multiline = True
        Me.DecimalNumberBox.Name = "DecimalNumberBox"
        Me.DecimalNumberBox.NotNull = False
        Me.DecimalNumberBox.Number = 0
        Me.DecimalNumberBox.PrimaryKey = False
        Me.DecimalNumberBox.SearchKey = False
        Me.DecimalNumberBox.Size = New System.Drawing.Size(100, 20)
        Me.DecimalNumberBox.TabIndex = 1
        Me.DecimalNumberBox.Table = Nothing
        Me.DecimalNumberBox.Tag = StringTable.Resolve(-1070130155)
        Me.DecimalNumberBox.Text = StringTable.Resolve(-1070158529)
        Me.DecimalNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DecimalNumberBox.Value = StringTable.Resolve(-1070158529)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Riferimenti"
        '
        'HeaderGroupBox
        '
        Me.HeaderGroupBox.Controls.Add(Me.ExportCheckBox)
        Me.HeaderGroupBox.Controls.Add(Me.SequenceNumberBox)
        Me.HeaderGroupBox.Controls.Add(Me.Label3)
        Me.HeaderGroupBox.Controls.Add(Me.OrderNumberBox)
        Me.HeaderGroupBox.Controls.Add(Me.ArchivedCheckBox)
        Me.HeaderGroupBox.Controls.Add(Me.ActiveCheckBox)
        Me.HeaderGroupBox.Controls.Add(Me.ElementLink)
        Me.HeaderGroupBox.Controls.Add(Me.ProgressiveNumberBox)
        Me.HeaderGroupBox.Controls.Add(Me.Label1)
        Me.HeaderGroupBox.Controls.Add(Me.CodeNumberBox)
        Me.HeaderGroupBox.Controls.Add(Me.Label4)
        Me.HeaderGroupBox.Controls.Add(Me.RecordNumberBox)
        Me.HeaderGroupBox.Controls.Add(Me.Label16)
        Me.HeaderGroupBox.Controls.Add(Me.CategoryComboBox)
        Me.HeaderGroupBox.Controls.Add(Me.LookupLabelEx)
        Me.HeaderGroupBox.Controls.Add(Me.Label6)
        Me.HeaderGroupBox.Controls.Add(Me.YearNumberBox)
        Me.HeaderGroupBox.Location = New System.Drawing.Point(15, 25)
        Me.HeaderGroupBox.Name = "HeaderGroupBox"
        Me.HeaderGroupBox.Size = New System.Drawing.Size(762, 105)
        Me.HeaderGroupBox.TabIndex = 0
        Me.HeaderGroupBox.TabStop = False
        Me.HeaderGroupBox.Text = "Corrispondenza"
        '
        'SequenceNumberBox
        '
        Me.SequenceNumberBox.AllowNegative = False
        Me.SequenceNumberBox.AutoIncrement = False
        Me.SequenceNumberBox.DecimalLength = 0
        Me.SequenceNumberBox.FormatThousand = False
        Me.SequenceNumberBox.IntegerLength = 0
        Me.SequenceNumberBox.Location = New System.Drawing.Point(215, 75)
        Me.SequenceNumberBox.Multiline = True
        Me.SequenceNumberBox.Name = "SequenceNumberBox"
        Me.SequenceNumberBox.NotNull = True
        Me.SequenceNumberBox.Number = 0
        Me.SequenceNumberBox.PrimaryKey = False
        Me.SequenceNumberBox.SearchKey = True
        Me.SequenceNumberBox.Size = New System.Drawing.Size(45, 20)
        Me.SequenceNumberBox.TabIndex = 7
        Me.SequenceNumberBox.Table = Nothing
        Me.SequenceNumberBox.Tag = "idmail"
        Me.SequenceNumberBox.Text = "-1"
        Me.SequenceNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SequenceNumberBox.Value = "-1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = StringTable.Resolve(-1070130025)
        '
        'OrderNumberBox
        '
        Me.OrderNumberBox.AllowNegative = False
        Me.OrderNumberBox.AutoIncrement = False
        Me.OrderNumberBox.DecimalLength = 0
        Me.OrderNumberBox.FormatThousand = False
        Me.OrderNumberBox.IntegerLength = 0
        Me.OrderNumberBox.Location = New System.Drawing.Point(150, 75)
        Me.OrderNumberBox.Multiline = True
        Me.OrderNumberBox.Name = "OrderNumberBox"
        Me.OrderNumberBox.NotNull = True
        Me.OrderNumberBox.Number = 0
        Me.OrderNumberBox.PrimaryKey = False
        Me.OrderNumberBox.SearchKey = True
        Me.OrderNumberBox.Size = New System.Drawing.Size(60, 20)
        Me.OrderNumberBox.TabIndex = 6
        Me.OrderNumberBox.Table = Nothing
        Me.OrderNumberBox.Tag = "tipo_prot"
        Me.OrderNumberBox.Text = "-1"
        Me.OrderNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.OrderNumberBox.Value = "-1"
        '
        'ArchivedCheckBox
        '
        Me.ArchivedCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ArchivedCheckBox.Location = New System.Drawing.Point(535, 80)
        Me.ArchivedCheckBox.Name = "ArchivedCheckBox"
        Me.ArchivedCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.ArchivedCheckBox.TabIndex = 16
        Me.ArchivedCheckBox.Tag = "ora_precisa"
        Me.ArchivedCheckBox.Text = "carico protocollo"
        Me.ArchivedCheckBox.UseVisualStyleBackColor = True
        '
        'ActiveCheckBox
        '
        Me.ActiveCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ActiveCheckBox.Location = New System.Drawing.Point(535, 52)
        Me.ActiveCheckBox.Name = "ActiveCheckBox"
        Me.ActiveCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.ActiveCheckBox.TabIndex = 14
        Me.ActiveCheckBox.Tag = "cc"
        Me.ActiveCheckBox.Text = "inoltrata in cc"
        Me.ActiveCheckBox.UseVisualStyleBackColor = True
        '
        'ElementLink
        '
        Me.ElementLink.AutoSize = True
        Me.ElementLink.Location = New System.Drawing.Point(274, 55)
        Me.ElementLink.Name = "ElementLink"
        Me.ElementLink.Size = New System.Drawing.Size(52, 13)
        Me.ElementLink.TabIndex = 10
        Me.ElementLink.TabStop = True
        Me.ElementLink.Text = "fascicolo"
        '
        'ProgressiveNumberBox
        '
        Me.ProgressiveNumberBox.AllowNegative = False
        Me.ProgressiveNumberBox.AutoIncrement = False
        Me.ProgressiveNumberBox.DecimalLength = 0
        Me.ProgressiveNumberBox.FormatThousand = False
        Me.ProgressiveNumberBox.IntegerLength = 0
        Me.ProgressiveNumberBox.Location = New System.Drawing.Point(392, 50)
        Me.ProgressiveNumberBox.Multiline = True
        Me.ProgressiveNumberBox.Name = "ProgressiveNumberBox"
        Me.ProgressiveNumberBox.NotNull = True
        Me.ProgressiveNumberBox.Number = 0
        Me.ProgressiveNumberBox.PrimaryKey = False
        Me.ProgressiveNumberBox.SearchKey = True
        Me.ProgressiveNumberBox.Size = New System.Drawing.Size(60, 20)
        Me.ProgressiveNumberBox.TabIndex = 11
        Me.ProgressiveNumberBox.Table = Nothing
        Me.ProgressiveNumberBox.Tag = "idfascicolo"
        Me.ProgressiveNumberBox.Text = "-1"
        Me.ProgressiveNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ProgressiveNumberBox.Value = "-1"
        '
        'LookupLabelEx
        '
        Me.LookupLabelEx.BackColor = System.Drawing.Color.White
        Me.LookupLabelEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LookupLabelEx.Location = New System.Drawing.Point(392, 77)
        Me.LookupLabelEx.LookupCode = "codice"
        Me.LookupLabelEx.LookupValue = "descr"
        Me.LookupLabelEx.Name = "LookupLabelEx"
        Me.LookupLabelEx.Size = New System.Drawing.Size(125, 20)
        Me.LookupLabelEx.TabIndex = 13
        Me.LookupLabelEx.Table = Nothing
        Me.LookupLabelEx.Tag = StringTable.Resolve(-1070179221)
        Me.LookupLabelEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Data di protocollo"
        '
        'YearNumberBox
        '
        Me.YearNumberBox.AllowNegative = False
        Me.YearNumberBox.AutoIncrement = False
        Me.YearNumberBox.DecimalLength = 0
        Me.YearNumberBox.FormatThousand = False
        Me.YearNumberBox.IntegerLength = 0
        Me.YearNumberBox.Location = New System.Drawing.Point(150, 50)
        Me.YearNumberBox.Multiline = True
        Me.YearNumberBox.Name = "YearNumberBox"
        Me.YearNumberBox.NotNull = True
        Me.YearNumberBox.Number = 0
        Me.YearNumberBox.PrimaryKey = False
        Me.YearNumberBox.SearchKey = True
        Me.YearNumberBox.Size = New System.Drawing.Size(60, 20)
        Me.YearNumberBox.TabIndex = 3
        Me.YearNumberBox.Table = Nothing
        Me.YearNumberBox.Tag = "protocollo"
        Me.YearNumberBox.Text = "-1"
        Me.YearNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.YearNumberBox.Value = "-1"
        '
        'LeftGroupBox
        '
        Me.LeftGroupBox.Controls.Add(Me.CodeLookupLabelEx)
        Me.LeftGroupBox.Controls.Add(Me.Label9)
        Me.LeftGroupBox.Controls.Add(Me.DocumentDateBox)
        Me.LeftGroupBox.Controls.Add(Me.Label5)
        Me.LeftGroupBox.Controls.Add(Me.Label8)
        Me.LeftGroupBox.Controls.Add(Me.Label2)
        Me.LeftGroupBox.Controls.Add(Me.StartDateBox)
        Me.LeftGroupBox.Controls.Add(Me.EndDateBox)
        Me.LeftGroupBox.Controls.Add(Me.SecondLookupLabelEx)
        Me.LeftGroupBox.Controls.Add(Me.Label21)
        Me.LeftGroupBox.Location = New System.Drawing.Point(15, 140)
        Me.LeftGroupBox.Name = "LeftGroupBox"
        Me.LeftGroupBox.Size = New System.Drawing.Size(368, 130)
        Me.LeftGroupBox.TabIndex = 1
        Me.LeftGroupBox.TabStop = False
        Me.LeftGroupBox.Text = StringTable.Resolve(-1070129307)
        '
        'CodeLookupLabelEx
        '
        Me.CodeLookupLabelEx.BackColor = System.Drawing.Color.White
        Me.CodeLookupLabelEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodeLookupLabelEx.Location = New System.Drawing.Point(252, 44)
        Me.CodeLookupLabelEx.LookupCode = "codice"
        Me.CodeLookupLabelEx.LookupValue = "descr"
        Me.CodeLookupLabelEx.Name = "CodeLookupLabelEx"
        Me.CodeLookupLabelEx.Size = New System.Drawing.Size(100, 20)
        Me.CodeLookupLabelEx.TabIndex = 9
        Me.CodeLookupLabelEx.Table = Nothing
        Me.CodeLookupLabelEx.Tag = "idclas_4"
        Me.CodeLookupLabelEx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(249, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = StringTable.Resolve(-1070272103)
        '
        'DocumentDateBox
        '
        Me.DocumentDateBox.CustomFormat = "dd/MM/yyyy"
        Me.DocumentDateBox.DateValue = System.String.Empty
        Me.DocumentDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DocumentDateBox.Location = New System.Drawing.Point(134, 21)
        Me.DocumentDateBox.Name = "DocumentDateBox"
        Me.DocumentDateBox.NotNull = True
        Me.DocumentDateBox.NumericValue = System.String.Empty
        Me.DocumentDateBox.PrimaryKey = False
        Me.DocumentDateBox.SearchKey = False
        Me.DocumentDateBox.Size = New System.Drawing.Size(100, 20)
        Me.DocumentDateBox.TabIndex = 1
        Me.DocumentDateBox.Tag = "data_inizio"
        Me.DocumentDateBox.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'EndDateBox
        '
        Me.EndDateBox.CustomFormat = "dd/MM/yyyy"
        Me.EndDateBox.DateValue = System.String.Empty
        Me.EndDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EndDateBox.Location = New System.Drawing.Point(134, 71)
        Me.EndDateBox.Name = "EndDateBox"
        Me.EndDateBox.NotNull = False
        Me.EndDateBox.NumericValue = System.String.Empty
        Me.EndDateBox.PrimaryKey = False
        Me.EndDateBox.SearchKey = False
        Me.EndDateBox.Size = New System.Drawing.Size(100, 20)
        Me.EndDateBox.TabIndex = 5
        Me.EndDateBox.Tag = "data_chiusura"
        Me.EndDateBox.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'SecondLookupLabelEx
        '
        Me.SecondLookupLabelEx.BackColor = System.Drawing.Color.White
        Me.SecondLookupLabelEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondLookupLabelEx.Location = New System.Drawing.Point(134, 97)
        Me.SecondLookupLabelEx.LookupCode = "codice"
        Me.SecondLookupLabelEx.LookupValue = "descr"
        Me.SecondLookupLabelEx.Name = "SecondLookupLabelEx"
        Me.SecondLookupLabelEx.Size = New System.Drawing.Size(100, 20)
        Me.SecondLookupLabelEx.TabIndex = 7
        Me.SecondLookupLabelEx.Table = Nothing
        Me.SecondLookupLabelEx.Tag = "id_mezzo"
        Me.SecondLookupLabelEx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(15, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Data chiusura"
        '
        'EditButton
        '
        Me.EditButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Image = ImageResources.GetImage42()
        Me.EditButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EditButton.Location = New System.Drawing.Point(235, 485)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(125, 25)
        Me.EditButton.TabIndex = 3
        Me.EditButton.Text = "Corrispondenza a cui si risponde"
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'PreviewButton
        '
        Me.PreviewButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PreviewButton.Image = ImageResources.GetImage43()
        Me.PreviewButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PreviewButton.Location = New System.Drawing.Point(365, 485)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(125, 25)
        Me.PreviewButton.TabIndex = 4
        Me.PreviewButton.Text = "Lista"
        Me.PreviewButton.UseVisualStyleBackColor = True
        '
        'ExportCheckBox
        '
        Me.ExportCheckBox.AutoSize = True
        Me.ExportCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportCheckBox.Location = New System.Drawing.Point(655, 52)
        Me.ExportCheckBox.Name = "ExportCheckBox"
        Me.ExportCheckBox.Size = New System.Drawing.Size(94, 17)
        Me.ExportCheckBox.TabIndex = 15
        Me.ExportCheckBox.Tag = "dup"
        Me.ExportCheckBox.Text = "duplicazione"
        Me.ExportCheckBox.UseVisualStyleBackColor = True
        '
        'RecordDetailForm2
        '
        Me.ClientSize = New System.Drawing.Size(820, 513)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.EditButton)
        Me.Name = "Frm703"
        Me.Text = "Template"
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.EditButton, 0)
        Me.Controls.SetChildIndex(Me.PreviewButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.MainGroupBox.ResumeLayout(False)
        Me.FooterGroupBox.ResumeLayout(False)
        Me.RightGroupBox.ResumeLayout(False)
        Me.RightGroupBox.PerformLayout()
        Me.HeaderGroupBox.ResumeLayout(False)
        Me.HeaderGroupBox.PerformLayout()
        Me.LeftGroupBox.ResumeLayout(False)
        Me.LeftGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RecordNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StartDateBox As Digital.Controls.DateBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CategoryComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CodeNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As Digital.Controls.DateBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents YearNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LookupLabelEx As Digital.Controls.LabelEx
    Friend WithEvents HeaderGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LeftGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SecondLookupLabelEx As Digital.Controls.LabelEx
    Friend WithEvents ElementLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressiveNumberBox As Digital.Controls.NumberBox
    Friend WithEvents RightGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DecimalNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents FooterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ItemsListView As Digital.Controls.ListViewEx
    Friend WithEvents PreviewButton As System.Windows.Forms.Button
    Friend WithEvents DocumentDateBox As Digital.Controls.DateBox
    Friend WithEvents CodeLookupLabelEx As Digital.Controls.LabelEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ArchivedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SequenceNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OrderNumberBox As Digital.Controls.NumberBox
    Friend WithEvents ExportCheckBox As System.Windows.Forms.CheckBox

End Class
