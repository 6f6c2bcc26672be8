<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchForm))
        Me.OpenButton = New Digital.Controls.ButtonEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox8 = New Digital.Controls.ComboBoxEx
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.MapButton = New Digital.Controls.ButtonEx
        Me.ComboBox0 = New Digital.Controls.ComboBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ExcelButton = New Digital.Controls.ButtonEx
        Me.ComboBox7 = New Digital.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox6 = New Digital.Controls.ComboBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox5 = New Digital.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox4 = New Digital.Controls.ComboBoxEx
        Me.ComboBox3 = New Digital.Controls.ComboBoxEx
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FindButton = New System.Windows.Forms.Button
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Utenze Allacciate"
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
        Me.OpenButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.OpenButton.Field = Nothing
        Me.OpenButton.Image = ImageResources.GetImage40()
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(140, 340)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(120, 25)
        Me.OpenButton.TabIndex = 26
        Me.OpenButton.Tag = ""
        Me.OpenButton.Text = "Apri Cliente"
        Me.ToolTips.SetToolTip(Me.OpenButton, "Apre la forma di gestione delle utenze allacciate")
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.MapButton)
        Me.GroupBox1.Controls.Add(Me.ComboBox0)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Utenze Allacciate"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(664, 101)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = False
        Me.NumberBox1.Number = 0.0R
        Me.NumberBox1.PrimaryKey = False
        Me.NumberBox1.SearchKey = True
        Me.NumberBox1.Size = New System.Drawing.Size(66, 20)
        Me.NumberBox1.TabIndex = 23
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "DTRGSOOR"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(661, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Tag = ""
        Me.Label12.Text = "N. Giorni"
        '
        'ComboBox8
        '
        Me.ComboBox8.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numerator
        Me.ComboBox8.DisplayMember = "Text"
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(432, 128)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.NotNull = False
        Me.ComboBox8.PrimaryKey = False
        Me.ComboBox8.SearchKey = False
        Me.ComboBox8.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox8.TabIndex = 19
        Me.ComboBox8.Tag = "AREADESC"
        Me.ComboBox8.ValueMember = "Data"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(664, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(66, 20)
        Me.TextBox2.TabIndex = 21
        Me.TextBox2.Tag = "DTRGSINR"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(661, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Tag = ""
        Me.Label11.Text = "N. Intr"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(332, 131)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Tag = ""
        Me.Label10.Text = "Gruppo"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = True
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(10, 164)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 170)
        Me.Grid.TabIndex = 24
        '
        'MapButton
        '
        Me.MapButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MapButton.Field = Nothing
        Me.MapButton.Image = ImageResources.GetImage27()
        Me.MapButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MapButton.Location = New System.Drawing.Point(270, 340)
        Me.MapButton.Name = "MapButton"
        Me.MapButton.Size = New System.Drawing.Size(120, 25)
        Me.MapButton.TabIndex = 27
        Me.MapButton.Tag = ""
        Me.MapButton.Text = "Anagrafica"
        Me.ToolTips.SetToolTip(Me.MapButton, "Visualizza forma carta di identità del cliente selezionato in tabella")
        Me.MapButton.UseVisualStyleBackColor = True
        '
        'ComboBox0
        '
        Me.ComboBox0.BackColor = System.Drawing.Color.Yellow
        Me.ComboBox0.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox0.DisplayMember = "Text"
        Me.ComboBox0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.Location = New System.Drawing.Point(101, 20)
        Me.ComboBox0.Name = "ComboBox0"
        Me.ComboBox0.NotNull = False
        Me.ComboBox0.PrimaryKey = False
        Me.ComboBox0.SearchKey = False
        Me.ComboBox0.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox0.TabIndex = 1
        Me.ComboBox0.Tag = "ACOD822"
        Me.ComboBox0.ValueMember = "Data"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = ""
        Me.Label9.Text = "Codice"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(432, 101)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(210, 20)
        Me.TextBox1.TabIndex = 15
        Me.TextBox1.Tag = "Text"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(332, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Tag = ""
        Me.Label8.Text = "Label8"
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(400, 340)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 26)
        Me.ExcelButton.TabIndex = 28
        Me.ExcelButton.Tag = ""
        Me.ExcelButton.Text = "ExcelButton"
        Me.ToolTips.SetToolTip(Me.ExcelButton, "ExcelButton")
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'ComboBox7
        '
        Me.ComboBox7.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox7.DisplayMember = "Text"
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(101, 128)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.NotNull = False
        Me.ComboBox7.PrimaryKey = False
        Me.ComboBox7.SearchKey = False
        Me.ComboBox7.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox7.TabIndex = 17
        Me.ComboBox7.Tag = ""
        Me.ComboBox7.ValueMember = "Data"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Tag = ""
        Me.Label7.Text = "Label7"
        '
        'ComboBox6
        '
        Me.ComboBox6.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox6.DisplayMember = "Text"
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(432, 74)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.NotNull = False
        Me.ComboBox6.PrimaryKey = False
        Me.ComboBox6.SearchKey = False
        Me.ComboBox6.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox6.TabIndex = 11
        Me.ComboBox6.Tag = "DISCTPOD"
        Me.ComboBox6.ValueMember = "Data"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(332, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = ""
        Me.Label6.Text = "Label6"
        '
        'ComboBox5
        '
        Me.ComboBox5.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox5.DisplayMember = "Text"
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(432, 49)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.NotNull = False
        Me.ComboBox5.PrimaryKey = False
        Me.ComboBox5.SearchKey = False
        Me.ComboBox5.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox5.TabIndex = 7
        Me.ComboBox5.Tag = "PMISCOD0"
        Me.ComboBox5.ValueMember = "Data"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(331, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Tag = ""
        Me.Label5.Text = "Custodia Contatori"
        '
        'ComboBox4
        '
        Me.ComboBox4.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox4.DisplayMember = "Text"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(432, 22)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.NotNull = False
        Me.ComboBox4.PrimaryKey = False
        Me.ComboBox4.SearchKey = False
        Me.ComboBox4.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox4.TabIndex = 3
        Me.ComboBox4.Tag = "ComboBox4"
        Me.ComboBox4.ValueMember = "Data"
        '
        'ComboBox3
        '
        Me.ComboBox3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox3.DisplayMember = "Text"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(101, 101)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.NotNull = False
        Me.ComboBox3.PrimaryKey = False
        Me.ComboBox3.SearchKey = False
        Me.ComboBox3.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox3.TabIndex = 13
        Me.ComboBox3.Tag = "PMANUNAME"
        Me.ComboBox3.ValueMember = "Data"
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox2.DisplayMember = "Text"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(101, 74)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.NotNull = False
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = False
        Me.ComboBox2.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox2.TabIndex = 9
        Me.ComboBox2.Tag = "ComboBox2"
        Me.ComboBox2.ValueMember = "Data"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.ComboBox1.DisplayMember = "Text"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(101, 47)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = False
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.Tag = "ComboBox1"
        Me.ComboBox1.ValueMember = "Data"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(332, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = ""
        Me.Label4.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Tag = ""
        Me.Label3.Text = "Gestore On"
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.ImageIndex = 0
        Me.FindButton.ImageList = Me.Images
        Me.FindButton.Location = New System.Drawing.Point(10, 340)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 25
        Me.FindButton.Text = "Interroga"
        Me.ToolTips.SetToolTip(Me.FindButton, "Cerca utenze allacciate mediante i dati immessi nei filtri di ricerca")
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "find_2.ico")
        Me.Images.Images.SetKeyName(1, "task_mail.ico")
        Me.Images.Images.SetKeyName(2, "document_write.ico")
        Me.Images.Images.SetKeyName(3, "ArchiveOpen.ICO")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = ""
        Me.Label2.Text = "Tipo Recap."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Tag = ""
        Me.Label1.Text = "Tipo Pagam.On"
        '
        'SearchForm
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm822"
        Me.Text = "Utenze Allacciate"
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents ComboBox4 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox3 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox6 As Digital.Controls.ComboBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As Digital.Controls.ComboBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As Digital.Controls.ComboBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox0 As Digital.Controls.ComboBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents MapButton As Digital.Controls.ButtonEx
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As Digital.Controls.ComboBoxEx
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
End Class
