<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frm433
    Inherits Digital.Forms.FrmGraphics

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
    'Non modificatela nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Frm433))
        Me.OpenButton = New Digital.Controls.ButtonEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DocButton = New Digital.Controls.ButtonEx
        Me.ExportButton = New Digital.Controls.ButtonEx
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.DateBox3 = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateBox4 = New Digital.Controls.DateBox
        Me.DateBox8 = New Digital.Controls.DateBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateBox6 = New Digital.Controls.DateBox
        Me.DateBox7 = New Digital.Controls.DateBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DateBox5 = New Digital.Controls.DateBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label17 = New System.Windows.Forms.Label
        Me.NumberBox4 = New Digital.Controls.NumberBox
        Me.NumberBox5 = New Digital.Controls.NumberBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.NumberBox6 = New Digital.Controls.NumberBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumberBox3 = New Digital.Controls.NumberBox
        Me.NumberBox2 = New Digital.Controls.NumberBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.ExcelButton = New Digital.Controls.ButtonEx
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.FindButton = New System.Windows.Forms.Button
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bar = New System.Windows.Forms.ProgressBar
        Me.Label16 = New System.Windows.Forms.Label
        Me.TotalLabel = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Labour"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 3
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Field = Nothing
        Me.OpenButton.Image = ImageResources.GetImage13()
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(136, 340)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(120, 25)
        Me.OpenButton.TabIndex = 3
        Me.OpenButton.Tag = "String"
        Me.OpenButton.Text = "&Print"
        Me.ToolTips.SetToolTip(Me.OpenButton, "Print selected record")
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DocButton)
        Me.GroupBox1.Controls.Add(Me.ExportButton)
        Me.GroupBox1.Controls.Add(Me.Tab)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Find"
        '
        'DocButton
        '
        Me.DocButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DocButton.Field = Nothing
        Me.DocButton.Image = ImageResources.GetImage13()
        Me.DocButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DocButton.Location = New System.Drawing.Point(262, 340)
        Me.DocButton.Name = "DocButton"
        Me.DocButton.Size = New System.Drawing.Size(120, 25)
        Me.DocButton.TabIndex = 4
        Me.DocButton.Tag = "String"
        Me.DocButton.Text = "Guida"
        Me.ToolTips.SetToolTip(Me.DocButton, "Guida all'uso")
        Me.DocButton.UseVisualStyleBackColor = True
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.Field = Nothing
        Me.ExportButton.Image = ImageResources.GetImage18()
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(514, 340)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(120, 25)
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.Text = "&Report"
        Me.ToolTips.SetToolTip(Me.ExportButton, "Open Report for selected Labour")
        Me.ExportButton.UseVisualStyleBackColor = True
        Me.ExportButton.Visible = False
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.ImageList = Me.Images
        Me.Tab.Location = New System.Drawing.Point(10, 22)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(733, 137)
        Me.Tab.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.TextBoxEx3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.DateBox1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.DateBox3)
        Me.TabPage1.Controls.Add(Me.DateBox2)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.DateBox4)
        Me.TabPage1.Controls.Add(Me.DateBox8)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.DateBox6)
        Me.TabPage1.Controls.Add(Me.DateBox7)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.DateBox5)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(725, 107)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(390, 70)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Tag = "String"
        Me.Label15.Text = "Offer No"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(500, 66)
        Me.TextBoxEx3.MaxLength = 21
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(209, 20)
        Me.TextBoxEx3.TabIndex = 19
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "list_no_off"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "String"
        Me.Label1.Text = "Attivazione"
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = "2007/07/25"
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox1.Location = New System.Drawing.Point(110, 13)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = "20070725"
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(86, 20)
        Me.DateBox1.TabIndex = 1
        Me.DateBox1.Tag = "det_date_from"
        Me.DateBox1.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(205, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Tag = "String"
        Me.Label4.Text = "to"
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox2.DisplayMember = "Description"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(110, 67)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.NotNull = False
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = False
        Me.ComboBox2.Size = New System.Drawing.Size(209, 21)
        Me.ComboBox2.TabIndex = 9
        Me.ComboBox2.Tag = "status"
        Me.ComboBox2.ValueMember = "Code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "String"
        Me.Label2.Text = "Attivazione Da"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Tag = "String"
        Me.Label10.Text = "Stato Parziale"
        '
        'DateBox3
        '
        Me.DateBox3.DateValue = "2007/07/25"
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox3.Location = New System.Drawing.Point(110, 40)
        Me.DateBox3.Name = "DateBox3"
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = "20070725"
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(86, 20)
        Me.DateBox3.TabIndex = 5
        Me.DateBox3.Tag = "det_date_from"
        Me.DateBox3.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = "2007/07/25"
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox2.Location = New System.Drawing.Point(235, 13)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = "20070725"
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(84, 20)
        Me.DateBox2.TabIndex = 3
        Me.DateBox2.Tag = "<=det_date_from"
        Me.DateBox2.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(595, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Tag = "String"
        Me.Label6.Text = "to"
        '
        'DateBox4
        '
        Me.DateBox4.DateValue = "2007/07/25"
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox4.Location = New System.Drawing.Point(235, 40)
        Me.DateBox4.Name = "DateBox4"
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = "20070725"
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(84, 20)
        Me.DateBox4.TabIndex = 7
        Me.DateBox4.Tag = "<=det_date_from"
        Me.DateBox4.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox8
        '
        Me.DateBox8.DateValue = "2007/07/25"
        Me.DateBox8.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox8.Location = New System.Drawing.Point(625, 40)
        Me.DateBox8.Name = "DateBox8"
        Me.DateBox8.NotNull = False
        Me.DateBox8.NumericValue = "20070725"
        Me.DateBox8.PrimaryKey = False
        Me.DateBox8.SearchKey = False
        Me.DateBox8.Size = New System.Drawing.Size(84, 20)
        Me.DateBox8.TabIndex = 17
        Me.DateBox8.Tag = "act_date_to"
        Me.DateBox8.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(205, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "String"
        Me.Label3.Text = "to"
        '
        'DateBox6
        '
        Me.DateBox6.DateValue = "2007/07/25"
        Me.DateBox6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox6.Location = New System.Drawing.Point(625, 13)
        Me.DateBox6.Name = "DateBox6"
        Me.DateBox6.NotNull = False
        Me.DateBox6.NumericValue = "20070725"
        Me.DateBox6.PrimaryKey = False
        Me.DateBox6.SearchKey = False
        Me.DateBox6.Size = New System.Drawing.Size(84, 20)
        Me.DateBox6.TabIndex = 13
        Me.DateBox6.Tag = "<=act_date_from"
        Me.DateBox6.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox7
        '
        Me.DateBox7.DateValue = "2007/07/25"
        Me.DateBox7.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox7.Location = New System.Drawing.Point(500, 40)
        Me.DateBox7.Name = "DateBox7"
        Me.DateBox7.NotNull = False
        Me.DateBox7.NumericValue = "20070725"
        Me.DateBox7.PrimaryKey = False
        Me.DateBox7.SearchKey = False
        Me.DateBox7.Size = New System.Drawing.Size(86, 20)
        Me.DateBox7.TabIndex = 15
        Me.DateBox7.Tag = "pay_time_from"
        Me.DateBox7.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(390, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Tag = "String"
        Me.Label9.Text = "Scadenza Validità Da"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(390, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Tag = "String"
        Me.Label7.Text = "Ritardo da"
        '
        'DateBox5
        '
        Me.DateBox5.DateValue = "2007/07/25"
        Me.DateBox5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox5.Location = New System.Drawing.Point(500, 13)
        Me.DateBox5.Name = "DateBox5"
        Me.DateBox5.NotNull = False
        Me.DateBox5.NumericValue = "20070725"
        Me.DateBox5.PrimaryKey = False
        Me.DateBox5.SearchKey = False
        Me.DateBox5.Size = New System.Drawing.Size(86, 20)
        Me.DateBox5.TabIndex = 11
        Me.DateBox5.Tag = "act_date_from"
        Me.DateBox5.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(595, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Tag = "String"
        Me.Label8.Text = "to"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextBoxEx2)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TextBoxEx1)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(725, 107)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Descrizione"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(146, 39)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx2.TabIndex = 3
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "intermediary"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Tag = ""
        Me.Label12.Text = "Codice Intermediario"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(146, 13)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx1.TabIndex = 1
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "proponent"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Tag = "String"
        Me.Label11.Text = "Codice Soggetto Terzo"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.NumberBox4)
        Me.TabPage3.Controls.Add(Me.NumberBox5)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.NumberBox6)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.NumberBox3)
        Me.TabPage3.Controls.Add(Me.NumberBox2)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.NumberBox1)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(725, 107)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Altro"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(320, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Tag = ""
        Me.Label17.Text = "Su Pressione Da"
        '
        'NumberBox4
        '
        Me.NumberBox4.AllowNegative = False
        Me.NumberBox4.AutoIncrement = False
        Me.NumberBox4.DecimalLength = 0
        Me.NumberBox4.FormatThousand = False
        Me.NumberBox4.IntegerLength = 0
        Me.NumberBox4.Location = New System.Drawing.Point(420, 39)
        Me.NumberBox4.Multiline = True
        Me.NumberBox4.Name = "NumberBox4"
        Me.NumberBox4.NotNull = False
        Me.NumberBox4.Number = 0
        Me.NumberBox4.PrimaryKey = False
        Me.NumberBox4.SearchKey = False
        Me.NumberBox4.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox4.TabIndex = 11
        Me.NumberBox4.Table = Nothing
        Me.NumberBox4.Tag = "press_lin_to"
        Me.NumberBox4.Text = "0"
        Me.NumberBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox4.Value = "0"
        '
        'NumberBox5
        '
        Me.NumberBox5.AllowNegative = False
        Me.NumberBox5.AutoIncrement = False
        Me.NumberBox5.DecimalLength = 0
        Me.NumberBox5.FormatThousand = False
        Me.NumberBox5.IntegerLength = 0
        Me.NumberBox5.Location = New System.Drawing.Point(260, 39)
        Me.NumberBox5.Multiline = True
        Me.NumberBox5.Name = "NumberBox5"
        Me.NumberBox5.NotNull = False
        Me.NumberBox5.Number = 0
        Me.NumberBox5.PrimaryKey = False
        Me.NumberBox5.SearchKey = False
        Me.NumberBox5.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox5.TabIndex = 9
        Me.NumberBox5.Table = Nothing
        Me.NumberBox5.Tag = "rating_lin_to"
        Me.NumberBox5.Text = "0"
        Me.NumberBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox5.Value = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(155, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Tag = ""
        Me.Label18.Text = "Lin.Press. Variance"
        '
        'NumberBox6
        '
        Me.NumberBox6.AllowNegative = False
        Me.NumberBox6.AutoIncrement = False
        Me.NumberBox6.DecimalLength = 0
        Me.NumberBox6.FormatThousand = False
        Me.NumberBox6.IntegerLength = 0
        Me.NumberBox6.Location = New System.Drawing.Point(96, 39)
        Me.NumberBox6.Multiline = True
        Me.NumberBox6.Name = "NumberBox6"
        Me.NumberBox6.NotNull = False
        Me.NumberBox6.Number = 0
        Me.NumberBox6.PrimaryKey = False
        Me.NumberBox6.SearchKey = False
        Me.NumberBox6.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox6.TabIndex = 7
        Me.NumberBox6.Table = Nothing
        Me.NumberBox6.Tag = "rating_lin_var"
        Me.NumberBox6.Text = "0"
        Me.NumberBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox6.Value = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Tag = "String"
        Me.Label19.Text = "Lin. Press."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(320, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = ""
        Me.Label5.Text = "Absolute Pressure"
        '
        'NumberBox3
        '
        Me.NumberBox3.AllowNegative = False
        Me.NumberBox3.AutoIncrement = False
        Me.NumberBox3.DecimalLength = 0
        Me.NumberBox3.FormatThousand = False
        Me.NumberBox3.IntegerLength = 0
        Me.NumberBox3.Location = New System.Drawing.Point(420, 13)
        Me.NumberBox3.Multiline = True
        Me.NumberBox3.Name = "NumberBox3"
        Me.NumberBox3.NotNull = False
        Me.NumberBox3.Number = 0
        Me.NumberBox3.PrimaryKey = False
        Me.NumberBox3.SearchKey = False
        Me.NumberBox3.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox3.TabIndex = 5
        Me.NumberBox3.Table = Nothing
        Me.NumberBox3.Tag = "press_from"
        Me.NumberBox3.Text = "0"
        Me.NumberBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox3.Value = "0"
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(260, 13)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = "NumberBox2"
        Me.NumberBox2.NotNull = False
        Me.NumberBox2.Number = 0
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = False
        Me.NumberBox2.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox2.TabIndex = 3
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = "rating_from"
        Me.NumberBox2.Text = "0"
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(155, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Tag = ""
        Me.Label14.Text = "Lin. Rating Pressure"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(96, 13)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = False
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = False
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "rating_press"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Tag = "String"
        Me.Label13.Text = "Rating Value"
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "Security01.ico")
        Me.Images.Images.SetKeyName(1, "Text.ico")
        Me.Images.Images.SetKeyName(2, "Gauge.ico")
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(388, 340)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 25)
        Me.ExcelButton.TabIndex = 6
        Me.ExcelButton.Text = "Document"
        Me.ToolTips.SetToolTip(Me.ExcelButton, "Open Document")
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(13, 165)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 154)
        Me.Grid.TabIndex = 1
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.Image = ImageResources.GetImage05()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.Location = New System.Drawing.Point(10, 340)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Text = "Execute Query"
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'Bar
        '
        Me.Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bar.Location = New System.Drawing.Point(272, 430)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(200, 23)
        Me.Bar.TabIndex = 4
        Me.Bar.Visible = False
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(150, 436)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 21
        Me.Label16.Tag = "String"
        Me.Label16.Text = "Totale"
        '
        'TotalLabel
        '
        Me.TotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalLabel.Location = New System.Drawing.Point(201, 432)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(61, 20)
        Me.TotalLabel.TabIndex = 20
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frm433
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm433"
        Me.Text = "Quotation Progress Status - Printing"
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.Bar, 0)
        Me.Controls.SetChildIndex(Me.TotalLabel, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenButton As Digital.Controls.ButtonEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateBox8 As Digital.Controls.DateBox
    Friend WithEvents DateBox6 As Digital.Controls.DateBox
    Friend WithEvents DateBox7 As Digital.Controls.DateBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateBox5 As Digital.Controls.DateBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox2 As Digital.Controls.ComboBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents ExportButton As Digital.Controls.ButtonEx
    Friend WithEvents Bar As System.Windows.Forms.ProgressBar
    Friend WithEvents DocButton As Digital.Controls.ButtonEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumberBox3 As Digital.Controls.NumberBox
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumberBox4 As Digital.Controls.NumberBox
    Friend WithEvents NumberBox5 As Digital.Controls.NumberBox
    Private WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NumberBox6 As Digital.Controls.NumberBox
    Private WithEvents Label19 As System.Windows.Forms.Label

End Class
