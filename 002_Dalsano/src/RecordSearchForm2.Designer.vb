<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordSearchForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordSearchForm2))
        Me.OpenButton = New Digital.Controls.ButtonEx
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MapButton = New Digital.Controls.ButtonEx
        Me.HoleButton = New Digital.Controls.ButtonEx
        Me.DeadButton = New Digital.Controls.ButtonEx
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox3 = New Digital.Controls.ComboBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New Digital.Controls.TextBoxEx
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx
        Me.TextBox3 = New Digital.Controls.TextBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1 = New Digital.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New Digital.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.DateBox4 = New Digital.Controls.DateBox
        Me.DateBox3 = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ComboBox4 = New Digital.Controls.ComboBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox7 = New Digital.Controls.ComboBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBox5 = New Digital.Controls.ComboBoxEx
        Me.ComboBox9 = New Digital.Controls.ComboBoxEx
        Me.ComboBox8 = New Digital.Controls.ComboBoxEx
        Me.ComboBox6 = New Digital.Controls.ComboBoxEx
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label22 = New System.Windows.Forms.Label
        Me.DateBox6 = New Digital.Controls.DateBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.DateBox5 = New Digital.Controls.DateBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox11 = New Digital.Controls.ComboBoxEx
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox10 = New Digital.Controls.ComboBoxEx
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
        Me.GraphicLabel1.Size = New System.Drawing.Size(780, 15)
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070086731)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Size = New System.Drawing.Size(780, 15)
        Me.GraphicLabel2.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(685, 430)
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(595, 430)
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
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.ImageIndex = 1
        Me.OpenButton.ImageList = Me.Images
        Me.OpenButton.Location = New System.Drawing.Point(129, 340)
        Me.OpenButton.Name = StringTable.Resolve(-1070113087)
        Me.OpenButton.Size = New System.Drawing.Size(110, 25)
        Me.OpenButton.TabIndex = 3
        Me.OpenButton.Tag = StringTable.Resolve(-1070115264)
        Me.OpenButton.Text = StringTable.Resolve(-1070165867)
        Me.ToolTips.SetToolTip(Me.OpenButton, StringTable.Resolve(-1070113755))
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070106226)), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, StringTable.Resolve(-1070106118))
        Me.Images.Images.SetKeyName(1, StringTable.Resolve(-1070119383))
        Me.Images.Images.SetKeyName(2, StringTable.Resolve(-1070086737))
        Me.Images.Images.SetKeyName(3, StringTable.Resolve(-1070086689))
        Me.Images.Images.SetKeyName(4, StringTable.Resolve(-1070119421))
        Me.Images.Images.SetKeyName(5, StringTable.Resolve(-1070126934))
        Me.Images.Images.SetKeyName(6, StringTable.Resolve(-1070086705))
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.Controls.Add(Me.MapButton)
        Me.GroupBox1.Controls.Add(Me.HoleButton)
        Me.GroupBox1.Controls.Add(Me.DeadButton)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = StringTable.Resolve(-1070168893)
        Me.GroupBox1.Size = New System.Drawing.Size(768, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringTable.Resolve(-1070086657)
        '
        'MapButton
        '
        Me.MapButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.MapButton.Field = Nothing
        Me.MapButton.Image = Global.Dalsano.ImageResources.GetImage27()
        Me.MapButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MapButton.Location = New System.Drawing.Point(477, 340)
        Me.MapButton.Name = StringTable.Resolve(-1070112793)
        Me.MapButton.Size = New System.Drawing.Size(110, 25)
        Me.MapButton.TabIndex = 6
        Me.MapButton.Tag = StringTable.Resolve(-1070115264)
        Me.MapButton.Text = StringTable.Resolve(-1070087144)
        Me.ToolTips.SetToolTip(Me.MapButton, StringTable.Resolve(-1070113257))
        Me.MapButton.UseVisualStyleBackColor = True
        '
        'HoleButton
        '
        Me.HoleButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.HoleButton.Field = Nothing
        Me.HoleButton.Image = Global.Dalsano.ImageResources.GetImage40()
        Me.HoleButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HoleButton.Location = New System.Drawing.Point(361, 340)
        Me.HoleButton.Name = StringTable.Resolve(-1070087157)
        Me.HoleButton.Size = New System.Drawing.Size(110, 25)
        Me.HoleButton.TabIndex = 5
        Me.HoleButton.Tag = StringTable.Resolve(-1070115264)
        Me.HoleButton.Text = StringTable.Resolve(-1070120843)
        Me.ToolTips.SetToolTip(Me.HoleButton, StringTable.Resolve(-1070087108))
        Me.HoleButton.UseVisualStyleBackColor = True
        '
        'DeadButton
        '
        Me.DeadButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.DeadButton.Field = Nothing
        Me.DeadButton.Image = Global.Dalsano.ImageResources.GetImage11()
        Me.DeadButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeadButton.Location = New System.Drawing.Point(245, 340)
        Me.DeadButton.Name = StringTable.Resolve(-1070087090)
        Me.DeadButton.Size = New System.Drawing.Size(110, 25)
        Me.DeadButton.TabIndex = 4
        Me.DeadButton.Tag = StringTable.Resolve(-1070115264)
        Me.DeadButton.Text = StringTable.Resolve(-1070169683)
        Me.ToolTips.SetToolTip(Me.DeadButton, StringTable.Resolve(-1070087041))
        Me.DeadButton.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ImageList = Me.Images
        Me.TabControl1.Location = New System.Drawing.Point(10, 22)
        Me.TabControl1.Name = StringTable.Resolve(-1070126652)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(743, 150)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.DateBox1)
        Me.TabPage1.Controls.Add(Me.DateBox4)
        Me.TabPage1.Controls.Add(Me.DateBox3)
        Me.TabPage1.Controls.Add(Me.DateBox2)
        Me.TabPage1.ImageIndex = 4
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = StringTable.Resolve(-1070109029)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(735, 120)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = StringTable.Resolve(-1070129775)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 94)
        Me.Label7.Name = StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Tag = StringTable.Resolve(-1070113657)
        Me.Label7.Text = StringTable.Resolve(-1070087025)
        '
        'ComboBox3
        '
        Me.ComboBox3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox3.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(655, 90)
        Me.ComboBox3.Name = StringTable.Resolve(-1070168179)
        Me.ComboBox3.NotNull = False
        Me.ComboBox3.PrimaryKey = False
        Me.ComboBox3.SearchKey = False
        Me.ComboBox3.Size = New System.Drawing.Size(73, 21)
        Me.ComboBox3.TabIndex = 21
        Me.ComboBox3.Tag = StringTable.Resolve(-1070179575)
        Me.ComboBox3.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = ""
        Me.Label1.Text = StringTable.Resolve(-1070086986)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(652, 68)
        Me.Label11.Name = StringTable.Resolve(-1070124025)
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Tag = ""
        Me.Label11.Text = StringTable.Resolve(-1070119251)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 41)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = ""
        Me.Label2.Text = StringTable.Resolve(-1070086947)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 68)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = ""
        Me.Label3.Text = StringTable.Resolve(-1070086971)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(340, 16)
        Me.Label4.Name = StringTable.Resolve(-1070168149)
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Tag = ""
        Me.Label4.Text = StringTable.Resolve(-1070086929)
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(450, 91)
        Me.TextBox4.Name = StringTable.Resolve(-1070168488)
        Me.TextBox4.NotNull = False
        Me.TextBox4.PrimaryKey = False
        Me.TextBox4.SearchKey = False
        Me.TextBox4.Size = New System.Drawing.Size(195, 20)
        Me.TextBox4.TabIndex = 19
        Me.TextBox4.Table = Nothing
        Me.TextBox4.Tag = StringTable.Resolve(-1070186020)
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox1.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(133, 12)
        Me.ComboBox1.Name = StringTable.Resolve(-1070170021)
        Me.ComboBox1.NotNull = False
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(195, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Tag = StringTable.Resolve(-1070183201)
        Me.ComboBox1.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(340, 94)
        Me.Label10.Name = StringTable.Resolve(-1070168559)
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Tag = StringTable.Resolve(-1070113657)
        Me.Label10.Text = StringTable.Resolve(-1070086382)
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox2.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(133, 38)
        Me.ComboBox2.Name = StringTable.Resolve(-1070169746)
        Me.ComboBox2.NotNull = False
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = False
        Me.ComboBox2.Size = New System.Drawing.Size(195, 21)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Tag = StringTable.Resolve(-1070183178)
        Me.ComboBox2.ValueMember = StringTable.Resolve(-1070170979)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(450, 65)
        Me.TextBox3.Name = StringTable.Resolve(-1070168506)
        Me.TextBox3.NotNull = False
        Me.TextBox3.PrimaryKey = False
        Me.TextBox3.SearchKey = False
        Me.TextBox3.Size = New System.Drawing.Size(195, 20)
        Me.TextBox3.TabIndex = 17
        Me.TextBox3.Table = Nothing
        Me.TextBox3.Tag = StringTable.Resolve(-1070172231)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(340, 41)
        Me.Label5.Name = StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Tag = ""
        Me.Label5.Text = StringTable.Resolve(-1070086395)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(340, 68)
        Me.Label6.Name = StringTable.Resolve(-1070168305)
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Tag = ""
        Me.Label6.Text = StringTable.Resolve(-1070086345)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(133, 65)
        Me.TextBox1.Name = StringTable.Resolve(-1070168304)
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = False
        Me.TextBox1.Size = New System.Drawing.Size(195, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = StringTable.Resolve(-1070173108)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(550, 41)
        Me.Label9.Name = StringTable.Resolve(-1070168515)
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Tag = ""
        Me.Label9.Text = StringTable.Resolve(-1070086307)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(133, 91)
        Me.TextBox2.Name = StringTable.Resolve(-1070168321)
        Me.TextBox2.NotNull = False
        Me.TextBox2.PrimaryKey = False
        Me.TextBox2.SearchKey = False
        Me.TextBox2.Size = New System.Drawing.Size(195, 20)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Table = Nothing
        Me.TextBox2.Tag = StringTable.Resolve(-1070173289)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(550, 16)
        Me.Label8.Name = StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Tag = ""
        Me.Label8.Text = StringTable.Resolve(-1070086322)
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = StringTable.Resolve(-1070113615)
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox1.Location = New System.Drawing.Point(450, 12)
        Me.DateBox1.Name = StringTable.Resolve(-1070169790)
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = StringTable.Resolve(-1070113583)
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(86, 20)
        Me.DateBox1.TabIndex = 9
        Me.DateBox1.Tag = StringTable.Resolve(-1070086288)
        Me.DateBox1.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox4
        '
        Me.DateBox4.DateValue = StringTable.Resolve(-1070113615)
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox4.Location = New System.Drawing.Point(644, 38)
        Me.DateBox4.Name = StringTable.Resolve(-1070168387)
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = StringTable.Resolve(-1070113583)
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(84, 20)
        Me.DateBox4.TabIndex = 15
        Me.DateBox4.Tag = StringTable.Resolve(-1070076193)
        Me.DateBox4.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox3
        '
        Me.DateBox3.DateValue = StringTable.Resolve(-1070113615)
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox3.Location = New System.Drawing.Point(450, 38)
        Me.DateBox3.Name = StringTable.Resolve(-1070168356)
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = StringTable.Resolve(-1070113583)
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(86, 20)
        Me.DateBox3.TabIndex = 13
        Me.DateBox3.Tag = StringTable.Resolve(-1070076286)
        Me.DateBox3.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = StringTable.Resolve(-1070113615)
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox2.Location = New System.Drawing.Point(644, 12)
        Me.DateBox2.Name = StringTable.Resolve(-1070169837)
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = StringTable.Resolve(-1070113583)
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(84, 20)
        Me.DateBox2.TabIndex = 11
        Me.DateBox2.Tag = StringTable.Resolve(-1070086297)
        Me.DateBox2.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ComboBox4)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.ComboBox7)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.ComboBox5)
        Me.TabPage2.Controls.Add(Me.ComboBox9)
        Me.TabPage2.Controls.Add(Me.ComboBox8)
        Me.TabPage2.Controls.Add(Me.ComboBox6)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.ImageIndex = 5
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = StringTable.Resolve(-1070108987)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(735, 120)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = StringTable.Resolve(-1070086258)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox4.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox4.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(97, 12)
        Me.ComboBox4.Name = StringTable.Resolve(-1070168206)
        Me.ComboBox4.NotNull = False
        Me.ComboBox4.PrimaryKey = False
        Me.ComboBox4.SearchKey = False
        Me.ComboBox4.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox4.TabIndex = 1
        Me.ComboBox4.Tag = StringTable.Resolve(-1070179558)
        Me.ComboBox4.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 16)
        Me.Label12.Name = StringTable.Resolve(-1070120534)
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Tag = StringTable.Resolve(-1070113657)
        Me.Label12.Text = StringTable.Resolve(-1070164442)
        '
        'ComboBox7
        '
        Me.ComboBox7.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox7.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(456, 38)
        Me.ComboBox7.Name = StringTable.Resolve(-1070074718)
        Me.ComboBox7.NotNull = False
        Me.ComboBox7.PrimaryKey = False
        Me.ComboBox7.SearchKey = False
        Me.ComboBox7.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox7.TabIndex = 7
        Me.ComboBox7.Tag = StringTable.Resolve(-1070184702)
        Me.ComboBox7.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(356, 41)
        Me.Label13.Name = StringTable.Resolve(-1070120503)
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Tag = StringTable.Resolve(-1070113657)
        Me.Label13.Text = StringTable.Resolve(-1070086221)
        '
        'ComboBox5
        '
        Me.ComboBox5.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox5.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(456, 12)
        Me.ComboBox5.Name = StringTable.Resolve(-1070168265)
        Me.ComboBox5.NotNull = False
        Me.ComboBox5.PrimaryKey = False
        Me.ComboBox5.SearchKey = False
        Me.ComboBox5.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox5.TabIndex = 3
        Me.ComboBox5.Tag = StringTable.Resolve(-1070184599)
        Me.ComboBox5.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ComboBox9
        '
        Me.ComboBox9.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox9.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(456, 65)
        Me.ComboBox9.Name = StringTable.Resolve(-1070074649)
        Me.ComboBox9.NotNull = False
        Me.ComboBox9.PrimaryKey = False
        Me.ComboBox9.SearchKey = False
        Me.ComboBox9.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox9.TabIndex = 11
        Me.ComboBox9.Tag = StringTable.Resolve(-1070185253)
        Me.ComboBox9.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ComboBox8
        '
        Me.ComboBox8.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox8.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(97, 65)
        Me.ComboBox8.Name = StringTable.Resolve(-1070074355)
        Me.ComboBox8.NotNull = False
        Me.ComboBox8.PrimaryKey = False
        Me.ComboBox8.SearchKey = False
        Me.ComboBox8.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox8.TabIndex = 9
        Me.ComboBox8.Tag = StringTable.Resolve(-1070185032)
        Me.ComboBox8.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ComboBox6
        '
        Me.ComboBox6.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox6.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(97, 38)
        Me.ComboBox6.Name = StringTable.Resolve(-1070074307)
        Me.ComboBox6.NotNull = False
        Me.ComboBox6.PrimaryKey = False
        Me.ComboBox6.SearchKey = False
        Me.ComboBox6.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox6.TabIndex = 5
        Me.ComboBox6.Tag = StringTable.Resolve(-1070156521)
        Me.ComboBox6.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(356, 16)
        Me.Label14.Name = StringTable.Resolve(-1070169816)
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Tag = StringTable.Resolve(-1070113657)
        Me.Label14.Text = StringTable.Resolve(-1070086237)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(356, 67)
        Me.Label15.Name = StringTable.Resolve(-1070169772)
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Tag = StringTable.Resolve(-1070113657)
        Me.Label15.Text = StringTable.Resolve(-1070086188)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 67)
        Me.Label16.Name = StringTable.Resolve(-1070119142)
        Me.Label16.Size = New System.Drawing.Size(64, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Tag = StringTable.Resolve(-1070113657)
        Me.Label16.Text = StringTable.Resolve(-1070086203)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 41)
        Me.Label17.Name = StringTable.Resolve(-1070105982)
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Tag = StringTable.Resolve(-1070113657)
        Me.Label17.Text = StringTable.Resolve(-1070133416)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.NumberBox1)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.TextBoxEx1)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.DateBox6)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.DateBox5)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.ComboBox11)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.ComboBox10)
        Me.TabPage3.ImageIndex = 6
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = StringTable.Resolve(-1070119804)
        Me.TabPage3.Size = New System.Drawing.Size(735, 120)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = StringTable.Resolve(-1070086154)
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(668, 12)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = StringTable.Resolve(-1070169959)
        Me.NumberBox1.NotNull = False
        Me.NumberBox1.Number = 0.0R
        Me.NumberBox1.PrimaryKey = False
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox1.TabIndex = 7
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = StringTable.Resolve(-1070086169)
        Me.NumberBox1.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = StringTable.Resolve(-1070177876)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(550, 16)
        Me.Label23.Name = StringTable.Resolve(-1070169698)
        Me.Label23.Size = New System.Drawing.Size(83, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Tag = ""
        Me.Label23.Text = StringTable.Resolve(-1070086594)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(440, 12)
        Me.TextBoxEx1.Name = StringTable.Resolve(-1070120694)
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(86, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = StringTable.Resolve(-1070183934)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(340, 16)
        Me.Label22.Name = StringTable.Resolve(-1070106031)
        Me.Label22.Size = New System.Drawing.Size(95, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Tag = ""
        Me.Label22.Text = StringTable.Resolve(-1070086620)
        '
        'DateBox6
        '
        Me.DateBox6.DateValue = StringTable.Resolve(-1070113615)
        Me.DateBox6.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox6.Location = New System.Drawing.Point(624, 38)
        Me.DateBox6.Name = StringTable.Resolve(-1070126569)
        Me.DateBox6.NotNull = False
        Me.DateBox6.NumericValue = StringTable.Resolve(-1070113583)
        Me.DateBox6.PrimaryKey = False
        Me.DateBox6.SearchKey = False
        Me.DateBox6.Size = New System.Drawing.Size(86, 20)
        Me.DateBox6.TabIndex = 11
        Me.DateBox6.Tag = StringTable.Resolve(-1070086580)
        Me.DateBox6.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(550, 42)
        Me.Label21.Name = StringTable.Resolve(-1070119677)
        Me.Label21.Size = New System.Drawing.Size(65, 13)
        Me.Label21.TabIndex = 10
        Me.Label21.Tag = ""
        Me.Label21.Text = StringTable.Resolve(-1070086542)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(340, 42)
        Me.Label20.Name = StringTable.Resolve(-1070119593)
        Me.Label20.Size = New System.Drawing.Size(72, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Tag = ""
        Me.Label20.Text = StringTable.Resolve(-1070086555)
        '
        'DateBox5
        '
        Me.DateBox5.DateValue = StringTable.Resolve(-1070113615)
        Me.DateBox5.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox5.Location = New System.Drawing.Point(440, 38)
        Me.DateBox5.Name = StringTable.Resolve(-1070113630)
        Me.DateBox5.NotNull = False
        Me.DateBox5.NumericValue = StringTable.Resolve(-1070113583)
        Me.DateBox5.PrimaryKey = False
        Me.DateBox5.SearchKey = False
        Me.DateBox5.Size = New System.Drawing.Size(86, 20)
        Me.DateBox5.TabIndex = 9
        Me.DateBox5.Tag = StringTable.Resolve(-1070086519)
        Me.DateBox5.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 41)
        Me.Label19.Name = StringTable.Resolve(-1070126567)
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Tag = StringTable.Resolve(-1070113657)
        Me.Label19.Text = StringTable.Resolve(-1070123913)
        '
        'ComboBox11
        '
        Me.ComboBox11.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox11.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(97, 39)
        Me.ComboBox11.Name = StringTable.Resolve(-1070086465)
        Me.ComboBox11.NotNull = False
        Me.ComboBox11.PrimaryKey = False
        Me.ComboBox11.SearchKey = False
        Me.ComboBox11.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox11.TabIndex = 3
        Me.ComboBox11.Tag = StringTable.Resolve(-1070183518)
        Me.ComboBox11.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 16)
        Me.Label18.Name = StringTable.Resolve(-1070105918)
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Tag = StringTable.Resolve(-1070113657)
        Me.Label18.Text = StringTable.Resolve(-1070126264)
        '
        'ComboBox10
        '
        Me.ComboBox10.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox10.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(97, 12)
        Me.ComboBox10.Name = StringTable.Resolve(-1070086496)
        Me.ComboBox10.NotNull = False
        Me.ComboBox10.PrimaryKey = False
        Me.ComboBox10.SearchKey = False
        Me.ComboBox10.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox10.TabIndex = 1
        Me.ComboBox10.Tag = StringTable.Resolve(-1070183325)
        Me.ComboBox10.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = True
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(13, 178)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = StringTable.Resolve(-1070113687)
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(740, 146)
        Me.Grid.TabIndex = 1
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.ImageIndex = 3
        Me.ExcelButton.ImageList = Me.Images
        Me.ExcelButton.Location = New System.Drawing.Point(593, 340)
        Me.ExcelButton.Name = StringTable.Resolve(-1070113193)
        Me.ExcelButton.Size = New System.Drawing.Size(110, 25)
        Me.ExcelButton.TabIndex = 7
        Me.ExcelButton.Tag = StringTable.Resolve(-1070115264)
        Me.ExcelButton.Text = StringTable.Resolve(-1070113159)
        Me.ToolTips.SetToolTip(Me.ExcelButton, StringTable.Resolve(-1070113163))
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'FindButton
        '
        Me.FindButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.ImageIndex = 0
        Me.FindButton.ImageList = Me.Images
        Me.FindButton.Location = New System.Drawing.Point(13, 340)
        Me.FindButton.Name = StringTable.Resolve(-1070113138)
        Me.FindButton.Size = New System.Drawing.Size(110, 25)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Text = StringTable.Resolve(-1070113089)
        Me.ToolTips.SetToolTip(Me.FindButton, StringTable.Resolve(-1070113109))
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'RecordSearchForm2
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(780, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070136658)
        Me.Text = ""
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
    Friend WithEvents TextBox2 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As Digital.Controls.TextBoxEx
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As Digital.Controls.ComboBoxEx
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox4 As Digital.Controls.ComboBoxEx
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As Digital.Controls.ComboBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox9 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox8 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox6 As Digital.Controls.ComboBoxEx
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Private WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As Digital.Controls.ComboBoxEx
    Private WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As Digital.Controls.ComboBoxEx
    Friend WithEvents DeadButton As Digital.Controls.ButtonEx
    Friend WithEvents HoleButton As Digital.Controls.ButtonEx
    Friend WithEvents MapButton As Digital.Controls.ButtonEx
    Friend WithEvents DateBox6 As Digital.Controls.DateBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DateBox5 As Digital.Controls.DateBox
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
End Class
