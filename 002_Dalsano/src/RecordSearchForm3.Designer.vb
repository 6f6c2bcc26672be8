Imports Digital

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordSearchForm3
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordSearchForm3))
        Me.OpenButton = New Digital.Controls.ButtonEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GenerateButton = New Digital.Controls.ButtonEx
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ComboBox3 = New Digital.Controls.ComboBoxEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.NumberBox2 = New Digital.Controls.NumberBox
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.DateBox3 = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.DateBox4 = New Digital.Controls.DateBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.TextBox1 = New Digital.Controls.TextBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.ExcelButton = New Digital.Controls.ButtonEx
        Me.FindButton = New System.Windows.Forms.Button
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Anagrafiche > Prospetto Pulitura"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 4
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
        Me.OpenButton.Location = New System.Drawing.Point(139, 340)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(120, 25)
        Me.OpenButton.TabIndex = 3
        Me.OpenButton.Tag = String.Empty
        Me.OpenButton.Text = "Mostra dettaglio"
        Me.ToolTips.SetToolTip(Me.OpenButton, "Mostra dettaglio")
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.GenerateButton)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ricerca record da Anagrafiche > Prospetto Pulitura"
        '
        'GenerateButton
        '
        Me.GenerateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GenerateButton.Field = Nothing
        Me.GenerateButton.Image = ImageResources.GetImage42()
        Me.GenerateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GenerateButton.Location = New System.Drawing.Point(391, 340)
        Me.GenerateButton.Name = "GenerateButton"
        Me.GenerateButton.Size = New System.Drawing.Size(120, 25)
        Me.GenerateButton.TabIndex = 5
        Me.GenerateButton.Tag = String.Empty
        Me.GenerateButton.Text = "Mostra Pacchetto"
        Me.ToolTips.SetToolTip(Me.GenerateButton, "Mostra Pacchetto")
        Me.GenerateButton.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ImageList = Me.Images
        Me.TabControl1.Location = New System.Drawing.Point(10, 22)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(743, 132)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.NumberBox1)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.NumberBox2)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.DateBox1)
        Me.TabPage1.Controls.Add(Me.DateBox3)
        Me.TabPage1.Controls.Add(Me.DateBox2)
        Me.TabPage1.Controls.Add(Me.DateBox4)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(735, 102)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Informazioni"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.CharValue
        Me.ComboBox3.DisplayMember = "Text"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(450, 66)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.NotNull = False
        Me.ComboBox3.PrimaryKey = False
        Me.ComboBox3.SearchKey = False
        Me.ComboBox3.Size = New System.Drawing.Size(86, 21)
        Me.ComboBox3.TabIndex = 17
        Me.ComboBox3.Tag = "Compreso"
        Me.ComboBox3.ValueMember = "Data"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(350, 70)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Tag = String.Empty
        Me.Label15.Text = "Compreso"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(200, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Tag = String.Empty
        Me.Label14.Text = "Distanza da m."
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(281, 67)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = False
        Me.NumberBox1.SearchKey = True
        Me.NumberBox1.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox1.TabIndex = 7
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "Profondità Massima"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 70)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Tag = String.Empty
        Me.Label13.Text = "Profondita a m."
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(136, 67)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = "NumberBox2"
        Me.NumberBox2.NotNull = True
        Me.NumberBox2.Number = 0
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = True
        Me.NumberBox2.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox2.TabIndex = 5
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = "Profondità Minima"
        Me.NumberBox2.Text = "0"
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = "0"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.CharValue
        Me.ComboBox1.DisplayMember = "Text"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(136, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = False
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(195, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Tag = "Località"
        Me.ComboBox1.ValueMember = "Data"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = String.Empty
        Me.Label1.Text = "Sub Comune"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = String.Empty
        Me.Label2.Text = "Tipo sedimento"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(350, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Tag = String.Empty
        Me.Label4.Text = "Data Registrazione"
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.CharValue
        Me.ComboBox2.DisplayMember = "Text"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(136, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.NotNull = False
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = False
        Me.ComboBox2.Size = New System.Drawing.Size(195, 21)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Tag = "Distacco"
        Me.ComboBox2.ValueMember = "Data"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(350, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Tag = String.Empty
        Me.Label5.Text = "Data Verifica"
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = "24/08/2008"
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox1.Location = New System.Drawing.Point(450, 13)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = "80824"
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(86, 20)
        Me.DateBox1.TabIndex = 9
        Me.DateBox1.Tag = "Data Registrazione Dal"
        Me.DateBox1.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox3
        '
        Me.DateBox3.DateValue = "24/08/2008"
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox3.Location = New System.Drawing.Point(450, 40)
        Me.DateBox3.Name = "DateBox3"
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = "80824"
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(86, 20)
        Me.DateBox3.TabIndex = 13
        Me.DateBox3.Tag = "Data Verifica Dal"
        Me.DateBox3.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = "24/08/2008"
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox2.Location = New System.Drawing.Point(635, 13)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = "80824"
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(84, 20)
        Me.DateBox2.TabIndex = 11
        Me.DateBox2.Tag = "Data Registrazione Al"
        Me.DateBox2.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox4
        '
        Me.DateBox4.DateValue = "24/08/2008"
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox4.Location = New System.Drawing.Point(635, 40)
        Me.DateBox4.Name = "DateBox4"
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = "80824"
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(84, 20)
        Me.DateBox4.TabIndex = 15
        Me.DateBox4.Tag = "Data Verifica Al"
        Me.DateBox4.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(545, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Tag = String.Empty
        Me.Label8.Text = "Data Registrazione"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(545, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Tag = String.Empty
        Me.Label9.Text = "Data Verifica"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextBoxEx5)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TextBoxEx4)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TextBoxEx1)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(735, 102)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Geografia dell'area"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(146, 39)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx5.TabIndex = 3
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "Distanza dalla linea"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(358, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = String.Empty
        Me.Label3.Text = "Distanza dal centro"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(358, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Tag = "Direzione Nord"
        Me.Label7.Text = "Direzione a Nord"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(146, 13)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx4.TabIndex = 1
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "Ubicazione area"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(476, 13)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = False
        Me.TextBox1.Size = New System.Drawing.Size(195, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = "Sponde"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Tag = String.Empty
        Me.Label12.Text = "A partire dalla linea"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(476, 39)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx1.TabIndex = 7
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Inclinazione delle sponde"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Tag = String.Empty
        Me.Label11.Text = "Ubicazione dell'area"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBoxEx3)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.TextBoxEx2)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(735, 102)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Sedimentazione"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(476, 13)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx3.TabIndex = 3
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = String.Empty
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Tag = String.Empty
        Me.Label6.Text = "Grado di fangosita"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(146, 13)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx2.TabIndex = 1
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = String.Empty
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(371, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Tag = "Direzione Nord"
        Me.Label10.Text = "Sedimentazione"
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "1356448151_Information_-_Mac.png")
        Me.Images.Images.SetKeyName(1, "1356448130_form_blue.png")
        Me.Images.Images.SetKeyName(2, "1356448089_graph.png")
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
        Me.Grid.Location = New System.Drawing.Point(13, 160)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 164)
        Me.Grid.TabIndex = 1
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(265, 340)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 25)
        Me.ExcelButton.TabIndex = 4
        Me.ExcelButton.Tag = String.Empty
        Me.ExcelButton.Text = "Visualizza su excel"
        Me.ToolTips.SetToolTip(Me.ExcelButton, "Visualizza su excel")
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.Image = ImageResources.GetImage05()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.Location = New System.Drawing.Point(13, 340)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Tag = String.Empty
        Me.FindButton.Text = "Ricerca"
        Me.ToolTips.SetToolTip(Me.FindButton, "Effettua la ricerca")
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'RecordSearchForm3
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "RecordSearchForm3"
        Me.Text = String.Empty
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenButton As Digital.Controls.ButtonEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents ComboBox3 As Digital.Controls.ComboBoxEx
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GenerateButton As Digital.Controls.ButtonEx
End Class
