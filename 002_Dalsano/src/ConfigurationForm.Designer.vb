Partial Class ConfigurationForm
    Inherits Digital.Forms.FrmBase

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigurationForm))
        Me.Label01 = New System.Windows.Forms.Label
        Me.Label03 = New System.Windows.Forms.Label
        Me.TextBox01 = New Digital.Controls.TextBoxEx
        Me.Label02 = New System.Windows.Forms.Label
        Me.GroupBox01 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBoxEx9 = New Digital.Controls.ComboBoxEx
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.LinkLabel01 = New System.Windows.Forms.LinkLabel
        Me.NumberBox02 = New Digital.Controls.NumberBox
        Me.ComboBox01 = New Digital.Controls.ComboBoxEx
        Me.Label09 = New System.Windows.Forms.Label
        Me.TextBox02 = New Digital.Controls.TextBoxEx
        Me.NumberBox01 = New Digital.Controls.NumberBox
        Me.Label08 = New System.Windows.Forms.Label
        Me.TextBox06 = New Digital.Controls.TextBoxEx
        Me.Label06 = New System.Windows.Forms.Label
        Me.TextBox03 = New Digital.Controls.TextBoxEx
        Me.Label07 = New System.Windows.Forms.Label
        Me.TextBox04 = New Digital.Controls.TextBoxEx
        Me.TextBox05 = New Digital.Controls.TextBoxEx
        Me.Label05 = New System.Windows.Forms.Label
        Me.Label04 = New System.Windows.Forms.Label
        Me.DateBox01 = New Digital.Controls.DateBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox02 = New System.Windows.Forms.GroupBox
        Me.TaxButton = New System.Windows.Forms.Button
        Me.DropDown23 = New Digital.Controls.DropDownEx
        Me.GroupBox04 = New System.Windows.Forms.GroupBox
        Me.DropDown24 = New Digital.Controls.DropDownEx
        Me.GroupBox03 = New System.Windows.Forms.GroupBox
        Me.DropDown25 = New Digital.Controls.DropDownEx
        Me.ComboBox02 = New Digital.Controls.ComboBoxEx
        Me.TimeBox01 = New Digital.Controls.TimeBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.DateBox02 = New Digital.Controls.DateBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabControl01 = New System.Windows.Forms.TabControl
        Me.TabPage01 = New System.Windows.Forms.TabPage
        Me.Group49 = New System.Windows.Forms.GroupBox
        Me.Text50 = New Digital.Controls.TextBoxEx
        Me.Label51 = New System.Windows.Forms.Label
        Me.ComboBox52 = New Digital.Controls.ComboBoxEx
        Me.Label53 = New System.Windows.Forms.Label
        Me.ComboBox54 = New Digital.Controls.ComboBoxEx
        Me.Label55 = New System.Windows.Forms.Label
        Me.TabPage02 = New System.Windows.Forms.TabPage
        Me.TabPage03 = New System.Windows.Forms.TabPage
        Me.GroupBox05 = New System.Windows.Forms.GroupBox
        Me.PictureBox42 = New System.Windows.Forms.PictureBox
        Me.Button41 = New System.Windows.Forms.Button
        Me.Text39 = New Digital.Controls.TextBoxEx
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Date31 = New Digital.Controls.DateBox
        Me.CheckBox02 = New System.Windows.Forms.CheckBox
        Me.TextBox08 = New Digital.Controls.TextBoxEx
        Me.Label17 = New System.Windows.Forms.Label
        Me.CheckBox01 = New System.Windows.Forms.CheckBox
        Me.ComboBox03 = New Digital.Controls.ComboBoxEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TimeBox02 = New Digital.Controls.TimeBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox07 = New Digital.Controls.TextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.DateBox03 = New Digital.Controls.DateBox
        Me.TabPage04 = New System.Windows.Forms.TabPage
        Me.Group20 = New System.Windows.Forms.GroupBox
        Me.Date47 = New Digital.Controls.DateBox
        Me.Date48 = New Digital.Controls.DateBox
        Me.TextBox10 = New Digital.Controls.TextBoxEx
        Me.ComboBox05 = New Digital.Controls.ComboBoxEx
        Me.LabelEx09 = New Digital.Controls.LabelEx
        Me.LabelEx02 = New Digital.Controls.LabelEx
        Me.TextBox09 = New Digital.Controls.TextBoxEx
        Me.NumberBox03 = New Digital.Controls.NumberBox
        Me.LabelEx08 = New Digital.Controls.LabelEx
        Me.CheckBox03 = New System.Windows.Forms.CheckBox
        Me.LabelEx03 = New Digital.Controls.LabelEx
        Me.LabelEx07 = New Digital.Controls.LabelEx
        Me.LabelEx04 = New Digital.Controls.LabelEx
        Me.NumberBox05 = New Digital.Controls.NumberBox
        Me.NumberBox04 = New Digital.Controls.NumberBox
        Me.LabelEx06 = New Digital.Controls.LabelEx
        Me.LabelEx05 = New Digital.Controls.LabelEx
        Me.Group21 = New System.Windows.Forms.GroupBox
        Me.Date44 = New Digital.Controls.DateBox
        Me.Date43 = New Digital.Controls.DateBox
        Me.LabelEx12 = New Digital.Controls.LabelEx
        Me.ComboBox04 = New Digital.Controls.ComboBoxEx
        Me.Text13 = New Digital.Controls.TextBoxEx
        Me.LabelEx01 = New Digital.Controls.LabelEx
        Me.LabelEx14 = New Digital.Controls.LabelEx
        Me.Label19 = New Digital.Controls.LabelEx
        Me.Number18 = New Digital.Controls.NumberBox
        Me.Number15 = New Digital.Controls.NumberBox
        Me.LabelEx17 = New Digital.Controls.LabelEx
        Me.Label16 = New Digital.Controls.LabelEx
        Me.Group22 = New System.Windows.Forms.GroupBox
        Me.Date45 = New Digital.Controls.DateBox
        Me.Date46 = New Digital.Controls.DateBox
        Me.Text10 = New Digital.Controls.TextBoxEx
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx
        Me.LabelEx11 = New Digital.Controls.LabelEx
        Me.Label3 = New Digital.Controls.LabelEx
        Me.Label5 = New Digital.Controls.LabelEx
        Me.Label7 = New Digital.Controls.LabelEx
        Me.Number4 = New Digital.Controls.NumberBox
        Me.Number8 = New Digital.Controls.NumberBox
        Me.Label6 = New Digital.Controls.LabelEx
        Me.Label9 = New Digital.Controls.LabelEx
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.ListView29 = New Digital.Controls.ListViewEx
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.ListView34 = New Digital.Controls.ListViewEx
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.ListView36 = New Digital.Controls.ListViewEx
        Me.TabPage37 = New System.Windows.Forms.TabPage
        Me.ListView38 = New Digital.Controls.ListViewEx
        Me.ImageList32 = New System.Windows.Forms.ImageList(Me._components)
        Me.ToolTip27 = New System.Windows.Forms.ToolTip(Me._components)
        Me.Button56 = New System.Windows.Forms.Button
        Me.ContextMenu57 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem58 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem59 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem60 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportButton = New System.Windows.Forms.Button
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.MainPanel.SuspendLayout()
        Me.GroupBox01.SuspendLayout()
        Me.GroupBox02.SuspendLayout()
        Me.GroupBox04.SuspendLayout()
        Me.GroupBox03.SuspendLayout()
        Me.TabControl01.SuspendLayout()
        Me.TabPage01.SuspendLayout()
        Me.Group49.SuspendLayout()
        Me.TabPage02.SuspendLayout()
        Me.TabPage03.SuspendLayout()
        Me.GroupBox05.SuspendLayout()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage04.SuspendLayout()
        Me.Group20.SuspendLayout()
        Me.Group21.SuspendLayout()
        Me.Group22.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage37.SuspendLayout()
        Me.ContextMenu57.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(820, 424)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070106226)), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, StringTable.Resolve(-1070106185))
        Me.Images.Images.SetKeyName(1, StringTable.Resolve(-1070106201))
        Me.Images.Images.SetKeyName(2, StringTable.Resolve(-1070106166))
        Me.Images.Images.SetKeyName(3, StringTable.Resolve(-1070106118))
        Me.Images.Images.SetKeyName(4, StringTable.Resolve(-1070106134))
        Me.Images.Images.SetKeyName(5, StringTable.Resolve(-1070106597))
        Me.Images.Images.SetKeyName(6, StringTable.Resolve(-1070106614))
        Me.Images.Images.SetKeyName(7, StringTable.Resolve(-1070106567))
        Me.Images.Images.SetKeyName(8, StringTable.Resolve(-1070106584))
        Me.Images.Images.SetKeyName(9, StringTable.Resolve(-1070106534))
        Me.Images.Images.SetKeyName(10, StringTable.Resolve(-1070106546))
        Me.Images.Images.SetKeyName(11, StringTable.Resolve(-1070106497))
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(820, 15)
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070106525)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 479)
        Me.GraphicLabel2.Size = New System.Drawing.Size(820, 15)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.TabControl01)
        Me.MainPanel.Controls.Add(Me.GroupBox01)
        Me.MainPanel.Size = New System.Drawing.Size(820, 424)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(724, 499)
        Me.ExitButton.TabIndex = 10
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(634, 499)
        Me.OkButton.TabIndex = 9
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 499)
        Me.GuideButton.TabIndex = 4
        '
        'Label01
        '
        Me.Label01.AutoSize = True
        Me.Label01.ForeColor = System.Drawing.Color.Red
        Me.Label01.Location = New System.Drawing.Point(10, 29)
        Me.Label01.Name = StringTable.Resolve(-1070168871)
        Me.Label01.Size = New System.Drawing.Size(40, 13)
        Me.Label01.TabIndex = 0
        Me.Label01.Text = StringTable.Resolve(-1070168874)
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Location = New System.Drawing.Point(10, 54)
        Me.Label03.Name = StringTable.Resolve(-1070170037)
        Me.Label03.Size = New System.Drawing.Size(52, 13)
        Me.Label03.TabIndex = 8
        Me.Label03.Text = StringTable.Resolve(-1070120636)
        '
        'TextBox01
        '
        Me.TextBox01.Location = New System.Drawing.Point(90, 50)
        Me.TextBox01.Name = StringTable.Resolve(-1070120694)
        Me.TextBox01.NotNull = True
        Me.TextBox01.PrimaryKey = False
        Me.TextBox01.SearchKey = True
        Me.TextBox01.Size = New System.Drawing.Size(205, 20)
        Me.TextBox01.TabIndex = 9
        Me.TextBox01.Table = Nothing
        Me.TextBox01.Tag = StringTable.Resolve(-1070161186)
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Location = New System.Drawing.Point(315, 54)
        Me.Label02.Name = StringTable.Resolve(-1070169743)
        Me.Label02.Size = New System.Drawing.Size(35, 13)
        Me.Label02.TabIndex = 10
        Me.Label02.Text = StringTable.Resolve(-1070120563)
        '
        'GroupBox01
        '
        Me.GroupBox01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox01.Controls.Add(Me.Label26)
        Me.GroupBox01.Controls.Add(Me.ComboBoxEx9)
        Me.GroupBox01.Controls.Add(Me.Label29)
        Me.GroupBox01.Controls.Add(Me.CheckBox26)
        Me.GroupBox01.Controls.Add(Me.LinkLabel01)
        Me.GroupBox01.Controls.Add(Me.NumberBox02)
        Me.GroupBox01.Controls.Add(Me.ComboBox01)
        Me.GroupBox01.Controls.Add(Me.Label09)
        Me.GroupBox01.Controls.Add(Me.TextBox02)
        Me.GroupBox01.Controls.Add(Me.NumberBox01)
        Me.GroupBox01.Controls.Add(Me.Label01)
        Me.GroupBox01.Controls.Add(Me.Label03)
        Me.GroupBox01.Controls.Add(Me.TextBox01)
        Me.GroupBox01.Controls.Add(Me.Label02)
        Me.GroupBox01.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox01.Name = StringTable.Resolve(-1070168893)
        Me.GroupBox01.Size = New System.Drawing.Size(795, 85)
        Me.GroupBox01.TabIndex = 0
        Me.GroupBox01.TabStop = False
        Me.GroupBox01.Text = StringTable.Resolve(-1070083321)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(610, 28)
        Me.Label26.Name = StringTable.Resolve(-1070119447)
        Me.Label26.Size = New System.Drawing.Size(42, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = StringTable.Resolve(-1070119280)
        '
        'ComboBoxEx9
        '
        Me.ComboBoxEx9.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx9.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBoxEx9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx9.FormattingEnabled = True
        Me.ComboBoxEx9.Location = New System.Drawing.Point(385, 25)
        Me.ComboBoxEx9.Name = StringTable.Resolve(-1070126298)
        Me.ComboBoxEx9.NotNull = False
        Me.ComboBoxEx9.PrimaryKey = False
        Me.ComboBoxEx9.SearchKey = False
        Me.ComboBoxEx9.Size = New System.Drawing.Size(95, 21)
        Me.ComboBoxEx9.TabIndex = 5
        Me.ComboBoxEx9.Tag = StringTable.Resolve(-1070106394)
        Me.ComboBoxEx9.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(315, 29)
        Me.Label29.Name = StringTable.Resolve(-1070105837)
        Me.Label29.Size = New System.Drawing.Size(33, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = StringTable.Resolve(-1070105855)
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox26.Location = New System.Drawing.Point(674, 28)
        Me.CheckBox26.Name = StringTable.Resolve(-1070083291)
        Me.CheckBox26.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox26.TabIndex = 7
        Me.CheckBox26.Tag = StringTable.Resolve(-1070179575)
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'LinkLabel01
        '
        Me.LinkLabel01.AutoSize = True
        Me.LinkLabel01.Location = New System.Drawing.Point(165, 29)
        Me.LinkLabel01.Name = StringTable.Resolve(-1070169637)
        Me.LinkLabel01.Size = New System.Drawing.Size(52, 13)
        Me.LinkLabel01.TabIndex = 2
        Me.LinkLabel01.TabStop = True
        Me.LinkLabel01.Text = StringTable.Resolve(-1070164470)
        Me.LinkLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip27.SetToolTip(Me.LinkLabel01, StringTable.Resolve(-1070083243))
        '
        'NumberBox02
        '
        Me.NumberBox02.AllowNegative = False
        Me.NumberBox02.AutoIncrement = False
        Me.NumberBox02.DecimalLength = 0
        Me.NumberBox02.FormatThousand = False
        Me.NumberBox02.IntegerLength = 0
        Me.NumberBox02.Location = New System.Drawing.Point(230, 25)
        Me.NumberBox02.Multiline = True
        Me.NumberBox02.Name = StringTable.Resolve(-1070113907)
        Me.NumberBox02.NotNull = True
        Me.NumberBox02.Number = 0
        Me.NumberBox02.PrimaryKey = False
        Me.NumberBox02.SearchKey = True
        Me.NumberBox02.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox02.TabIndex = 3
        Me.NumberBox02.Table = Nothing
        Me.NumberBox02.Tag = StringTable.Resolve(-1070155029)
        Me.NumberBox02.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox02.Value = StringTable.Resolve(-1070177876)
        '
        'ComboBox01
        '
        Me.ComboBox01.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox01.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox01.FormattingEnabled = True
        Me.ComboBox01.Location = New System.Drawing.Point(674, 51)
        Me.ComboBox01.Name = StringTable.Resolve(-1070119173)
        Me.ComboBox01.NotNull = True
        Me.ComboBox01.PrimaryKey = False
        Me.ComboBox01.SearchKey = False
        Me.ComboBox01.Size = New System.Drawing.Size(105, 21)
        Me.ComboBox01.TabIndex = 13
        Me.ComboBox01.Tag = StringTable.Resolve(-1070119187)
        Me.ComboBox01.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label09
        '
        Me.Label09.AutoSize = True
        Me.Label09.Location = New System.Drawing.Point(610, 54)
        Me.Label09.Name = StringTable.Resolve(-1070120534)
        Me.Label09.Size = New System.Drawing.Size(36, 13)
        Me.Label09.TabIndex = 12
        Me.Label09.Text = StringTable.Resolve(-1070119217)
        '
        'TextBox02
        '
        Me.TextBox02.Location = New System.Drawing.Point(385, 51)
        Me.TextBox02.Name = StringTable.Resolve(-1070120488)
        Me.TextBox02.NotNull = True
        Me.TextBox02.PrimaryKey = False
        Me.TextBox02.SearchKey = True
        Me.TextBox02.Size = New System.Drawing.Size(205, 20)
        Me.TextBox02.TabIndex = 11
        Me.TextBox02.Table = Nothing
        Me.TextBox02.Tag = StringTable.Resolve(-1070161204)
        '
        'NumberBox01
        '
        Me.NumberBox01.AllowNegative = False
        Me.NumberBox01.AutoIncrement = False
        Me.NumberBox01.DecimalLength = 0
        Me.NumberBox01.FormatThousand = False
        Me.NumberBox01.IntegerLength = 0
        Me.NumberBox01.Location = New System.Drawing.Point(90, 25)
        Me.NumberBox01.Multiline = True
        Me.NumberBox01.Name = StringTable.Resolve(-1070169959)
        Me.NumberBox01.NotNull = True
        Me.NumberBox01.Number = 0
        Me.NumberBox01.PrimaryKey = True
        Me.NumberBox01.SearchKey = True
        Me.NumberBox01.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox01.TabIndex = 1
        Me.NumberBox01.Table = Nothing
        Me.NumberBox01.Tag = StringTable.Resolve(-1070170979)
        Me.NumberBox01.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox01.Value = StringTable.Resolve(-1070177876)
        '
        'Label08
        '
        Me.Label08.AutoSize = True
        Me.Label08.Location = New System.Drawing.Point(10, 55)
        Me.Label08.Name = StringTable.Resolve(-1070120503)
        Me.Label08.Size = New System.Drawing.Size(76, 13)
        Me.Label08.TabIndex = 4
        Me.Label08.Text = StringTable.Resolve(-1070119449)
        '
        'TextBox06
        '
        Me.TextBox06.Location = New System.Drawing.Point(95, 52)
        Me.TextBox06.Name = StringTable.Resolve(-1070119682)
        Me.TextBox06.NotNull = True
        Me.TextBox06.PrimaryKey = False
        Me.TextBox06.SearchKey = True
        Me.TextBox06.Size = New System.Drawing.Size(150, 20)
        Me.TextBox06.TabIndex = 5
        Me.TextBox06.Table = Nothing
        Me.TextBox06.Tag = StringTable.Resolve(-1070170908)
        '
        'Label06
        '
        Me.Label06.AutoSize = True
        Me.Label06.Location = New System.Drawing.Point(10, 107)
        Me.Label06.Name = StringTable.Resolve(-1070168515)
        Me.Label06.Size = New System.Drawing.Size(75, 13)
        Me.Label06.TabIndex = 10
        Me.Label06.Text = StringTable.Resolve(-1070083201)
        '
        'TextBox03
        '
        Me.TextBox03.Location = New System.Drawing.Point(90, 51)
        Me.TextBox03.Name = StringTable.Resolve(-1070120645)
        Me.TextBox03.NotNull = False
        Me.TextBox03.PrimaryKey = False
        Me.TextBox03.SearchKey = False
        Me.TextBox03.Size = New System.Drawing.Size(665, 20)
        Me.TextBox03.TabIndex = 7
        Me.TextBox03.Table = Nothing
        Me.TextBox03.Tag = StringTable.Resolve(-1070083230)
        '
        'Label07
        '
        Me.Label07.AutoSize = True
        Me.Label07.Location = New System.Drawing.Point(10, 54)
        Me.Label07.Name = StringTable.Resolve(-1070168424)
        Me.Label07.Size = New System.Drawing.Size(37, 13)
        Me.Label07.TabIndex = 6
        Me.Label07.Text = StringTable.Resolve(-1070083184)
        '
        'TextBox04
        '
        Me.TextBox04.Location = New System.Drawing.Point(90, 104)
        Me.TextBox04.Multiline = True
        Me.TextBox04.Name = StringTable.Resolve(-1070120679)
        Me.TextBox04.NotNull = False
        Me.TextBox04.PrimaryKey = False
        Me.TextBox04.SearchKey = False
        Me.TextBox04.Size = New System.Drawing.Size(665, 135)
        Me.TextBox04.TabIndex = 11
        Me.TextBox04.Table = Nothing
        Me.TextBox04.Tag = StringTable.Resolve(-1070083188)
        '
        'TextBox05
        '
        Me.TextBox05.Location = New System.Drawing.Point(520, 25)
        Me.TextBox05.Name = StringTable.Resolve(-1070119835)
        Me.TextBox05.NotNull = False
        Me.TextBox05.PrimaryKey = False
        Me.TextBox05.SearchKey = False
        Me.TextBox05.Size = New System.Drawing.Size(245, 20)
        Me.TextBox05.TabIndex = 3
        Me.TextBox05.Table = Nothing
        Me.TextBox05.Tag = StringTable.Resolve(-1070161209)
        '
        'Label05
        '
        Me.Label05.AutoSize = True
        Me.Label05.Location = New System.Drawing.Point(455, 28)
        Me.Label05.Name = StringTable.Resolve(-1070168448)
        Me.Label05.Size = New System.Drawing.Size(45, 13)
        Me.Label05.TabIndex = 2
        Me.Label05.Text = StringTable.Resolve(-1070119894)
        '
        'Label04
        '
        Me.Label04.AutoSize = True
        Me.Label04.Location = New System.Drawing.Point(10, 80)
        Me.Label04.Name = StringTable.Resolve(-1070168305)
        Me.Label04.Size = New System.Drawing.Size(32, 13)
        Me.Label04.TabIndex = 8
        Me.Label04.Text = StringTable.Resolve(-1070119251)
        '
        'DateBox01
        '
        Me.DateBox01.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox01.DateValue = ""
        Me.DateBox01.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox01.Location = New System.Drawing.Point(520, 25)
        Me.DateBox01.Name = StringTable.Resolve(-1070169790)
        Me.DateBox01.NotNull = False
        Me.DateBox01.NumericValue = ""
        Me.DateBox01.PrimaryKey = False
        Me.DateBox01.SearchKey = False
        Me.DateBox01.Size = New System.Drawing.Size(100, 20)
        Me.DateBox01.TabIndex = 3
        Me.DateBox01.Tag = StringTable.Resolve(-1070170998)
        Me.DateBox01.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(455, 28)
        Me.Label10.Name = StringTable.Resolve(-1070124025)
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = StringTable.Resolve(-1070168427)
        '
        'GroupBox02
        '
        Me.GroupBox02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox02.Controls.Add(Me.LinkLabel2)
        Me.GroupBox02.Controls.Add(Me.TaxButton)
        Me.GroupBox02.Controls.Add(Me.DropDown23)
        Me.GroupBox02.Controls.Add(Me.DateBox01)
        Me.GroupBox02.Controls.Add(Me.Label08)
        Me.GroupBox02.Controls.Add(Me.TextBox06)
        Me.GroupBox02.Controls.Add(Me.Label10)
        Me.GroupBox02.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox02.Name = StringTable.Resolve(-1070168106)
        Me.GroupBox02.Size = New System.Drawing.Size(774, 87)
        Me.GroupBox02.TabIndex = 0
        Me.GroupBox02.TabStop = False
        Me.GroupBox02.Text = StringTable.Resolve(-1070083152)
        '
        'TaxButton
        '
        Me.TaxButton.Image = ImageResources.GetImage28()
        Me.TaxButton.Location = New System.Drawing.Point(251, 50)
        Me.TaxButton.Name = StringTable.Resolve(-1070105794)
        Me.TaxButton.Size = New System.Drawing.Size(30, 23)
        Me.TaxButton.TabIndex = 6
        Me.ToolTip27.SetToolTip(Me.TaxButton, StringTable.Resolve(-1070105810))
        Me.TaxButton.UseVisualStyleBackColor = True
        Me.TaxButton.Visible = False
        '
        'DropDown23
        '
        Me.DropDown23.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.DropDown23.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown23.FormattingEnabled = True
        Me.DropDown23.Location = New System.Drawing.Point(95, 25)
        Me.DropDown23.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown23.MinSearchLength = 1
        Me.DropDown23.Name = StringTable.Resolve(-1070105778)
        Me.DropDown23.NotNull = True
        Me.DropDown23.PrimaryKey = False
        Me.DropDown23.SearchKey = False
        Me.DropDown23.Size = New System.Drawing.Size(350, 21)
        Me.DropDown23.TabIndex = 1
        Me.DropDown23.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown23.Tag = StringTable.Resolve(-1070106403)
        Me.DropDown23.ValueMember = StringTable.Resolve(-1070170979)
        '
        'GroupBox04
        '
        Me.GroupBox04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox04.Controls.Add(Me.LinkLabel3)
        Me.GroupBox04.Controls.Add(Me.DropDown24)
        Me.GroupBox04.Controls.Add(Me.Label05)
        Me.GroupBox04.Controls.Add(Me.TextBox05)
        Me.GroupBox04.Location = New System.Drawing.Point(10, 103)
        Me.GroupBox04.Name = StringTable.Resolve(-1070126586)
        Me.GroupBox04.Size = New System.Drawing.Size(774, 60)
        Me.GroupBox04.TabIndex = 1
        Me.GroupBox04.TabStop = False
        Me.GroupBox04.Text = StringTable.Resolve(-1070083162)
        '
        'DropDown24
        '
        Me.DropDown24.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.DropDown24.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown24.FormattingEnabled = True
        Me.DropDown24.Location = New System.Drawing.Point(95, 25)
        Me.DropDown24.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown24.MinSearchLength = 1
        Me.DropDown24.Name = StringTable.Resolve(-1070105760)
        Me.DropDown24.NotNull = True
        Me.DropDown24.PrimaryKey = False
        Me.DropDown24.SearchKey = False
        Me.DropDown24.Size = New System.Drawing.Size(350, 21)
        Me.DropDown24.TabIndex = 1
        Me.DropDown24.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown24.Tag = StringTable.Resolve(-1070106492)
        Me.DropDown24.ValueMember = StringTable.Resolve(-1070170979)
        '
        'GroupBox03
        '
        Me.GroupBox03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox03.Controls.Add(Me.LinkLabel4)
        Me.GroupBox03.Controls.Add(Me.DropDown25)
        Me.GroupBox03.Controls.Add(Me.ComboBox02)
        Me.GroupBox03.Controls.Add(Me.TimeBox01)
        Me.GroupBox03.Controls.Add(Me.Label11)
        Me.GroupBox03.Controls.Add(Me.DateBox02)
        Me.GroupBox03.Controls.Add(Me.Label12)
        Me.GroupBox03.Controls.Add(Me.Label07)
        Me.GroupBox03.Controls.Add(Me.TextBox04)
        Me.GroupBox03.Controls.Add(Me.Label04)
        Me.GroupBox03.Controls.Add(Me.TextBox03)
        Me.GroupBox03.Controls.Add(Me.Label06)
        Me.GroupBox03.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox03.Name = StringTable.Resolve(-1070126082)
        Me.GroupBox03.Size = New System.Drawing.Size(770, 260)
        Me.GroupBox03.TabIndex = 0
        Me.GroupBox03.TabStop = False
        Me.GroupBox03.Text = StringTable.Resolve(-1070083122)
        '
        'DropDown25
        '
        Me.DropDown25.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.DropDown25.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown25.FormattingEnabled = True
        Me.DropDown25.Location = New System.Drawing.Point(90, 25)
        Me.DropDown25.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown25.MinSearchLength = 1
        Me.DropDown25.Name = StringTable.Resolve(-1070105999)
        Me.DropDown25.NotNull = True
        Me.DropDown25.PrimaryKey = False
        Me.DropDown25.SearchKey = False
        Me.DropDown25.Size = New System.Drawing.Size(350, 21)
        Me.DropDown25.TabIndex = 1
        Me.DropDown25.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown25.Tag = StringTable.Resolve(-1070072950)
        Me.DropDown25.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ComboBox02
        '
        Me.ComboBox02.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox02.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox02.FormattingEnabled = True
        Me.ComboBox02.Location = New System.Drawing.Point(90, 77)
        Me.ComboBox02.Name = StringTable.Resolve(-1070106380)
        Me.ComboBox02.NotNull = True
        Me.ComboBox02.PrimaryKey = False
        Me.ComboBox02.SearchKey = False
        Me.ComboBox02.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox02.TabIndex = 9
        Me.ComboBox02.Tag = StringTable.Resolve(-1070072903)
        Me.ComboBox02.ValueMember = StringTable.Resolve(-1070170979)
        '
        'TimeBox01
        '
        Me.TimeBox01.Location = New System.Drawing.Point(690, 25)
        Me.TimeBox01.Name = StringTable.Resolve(-1070083076)
        Me.TimeBox01.Size = New System.Drawing.Size(65, 20)
        Me.TimeBox01.TabIndex = 5
        Me.TimeBox01.Tag = StringTable.Resolve(-1070083093)
        Me.TimeBox01.Value = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(635, 30)
        Me.Label11.Name = StringTable.Resolve(-1070119142)
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = StringTable.Resolve(-1070083097)
        '
        'DateBox02
        '
        Me.DateBox02.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox02.DateValue = ""
        Me.DateBox02.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox02.Location = New System.Drawing.Point(515, 25)
        Me.DateBox02.Name = StringTable.Resolve(-1070169837)
        Me.DateBox02.NotNull = False
        Me.DateBox02.NumericValue = ""
        Me.DateBox02.PrimaryKey = False
        Me.DateBox02.SearchKey = False
        Me.DateBox02.Size = New System.Drawing.Size(100, 20)
        Me.DateBox02.TabIndex = 3
        Me.DateBox02.Tag = StringTable.Resolve(-1070154911)
        Me.DateBox02.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(455, 30)
        Me.Label12.Name = StringTable.Resolve(-1070169772)
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = StringTable.Resolve(-1070168427)
        '
        'TabControl01
        '
        Me.TabControl01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl01.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl01.Controls.Add(Me.TabPage01)
        Me.TabControl01.Controls.Add(Me.TabPage02)
        Me.TabControl01.Controls.Add(Me.TabPage03)
        Me.TabControl01.Controls.Add(Me.TabPage04)
        Me.TabControl01.Controls.Add(Me.TabPage28)
        Me.TabControl01.Controls.Add(Me.TabPage33)
        Me.TabControl01.Controls.Add(Me.TabPage35)
        Me.TabControl01.Controls.Add(Me.TabPage37)
        Me.TabControl01.ImageList = Me.ImageList32
        Me.TabControl01.Location = New System.Drawing.Point(10, 110)
        Me.TabControl01.Name = StringTable.Resolve(-1070105710)
        Me.TabControl01.SelectedIndex = 0
        Me.TabControl01.Size = New System.Drawing.Size(804, 312)
        Me.TabControl01.TabIndex = 1
        '
        'TabPage01
        '
        Me.TabPage01.Controls.Add(Me.Group49)
        Me.TabPage01.Controls.Add(Me.GroupBox02)
        Me.TabPage01.Controls.Add(Me.GroupBox04)
        Me.TabPage01.ImageIndex = 0
        Me.TabPage01.Location = New System.Drawing.Point(4, 26)
        Me.TabPage01.Name = StringTable.Resolve(-1070109029)
        Me.TabPage01.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage01.Size = New System.Drawing.Size(796, 282)
        Me.TabPage01.TabIndex = 0
        Me.TabPage01.Text = StringTable.Resolve(-1070106466)
        Me.TabPage01.UseVisualStyleBackColor = True
        '
        'Group49
        '
        Me.Group49.Controls.Add(Me.Text50)
        Me.Group49.Controls.Add(Me.Label51)
        Me.Group49.Controls.Add(Me.ComboBox52)
        Me.Group49.Controls.Add(Me.Label53)
        Me.Group49.Controls.Add(Me.ComboBox54)
        Me.Group49.Controls.Add(Me.Label55)
        Me.Group49.Location = New System.Drawing.Point(10, 169)
        Me.Group49.Name = StringTable.Resolve(-1070126437)
        Me.Group49.Size = New System.Drawing.Size(771, 104)
        Me.Group49.TabIndex = 2
        Me.Group49.TabStop = False
        Me.Group49.Text = StringTable.Resolve(-1070083567)
        '
        'Text50
        '
        Me.Text50.Location = New System.Drawing.Point(95, 25)
        Me.Text50.Multiline = True
        Me.Text50.Name = StringTable.Resolve(-1070119924)
        Me.Text50.NotNull = False
        Me.Text50.PrimaryKey = False
        Me.Text50.SearchKey = False
        Me.Text50.Size = New System.Drawing.Size(412, 60)
        Me.Text50.TabIndex = 5
        Me.Text50.Table = Nothing
        Me.Text50.Tag = StringTable.Resolve(-1070083526)
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 25)
        Me.Label51.Name = StringTable.Resolve(-1070168222)
        Me.Label51.Size = New System.Drawing.Size(64, 13)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = StringTable.Resolve(-1070083551)
        '
        'ComboBox52
        '
        Me.ComboBox52.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox52.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.FormattingEnabled = True
        Me.ComboBox52.Location = New System.Drawing.Point(595, 64)
        Me.ComboBox52.Name = StringTable.Resolve(-1070105657)
        Me.ComboBox52.NotNull = False
        Me.ComboBox52.PrimaryKey = False
        Me.ComboBox52.SearchKey = False
        Me.ComboBox52.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox52.TabIndex = 3
        Me.ComboBox52.Tag = StringTable.Resolve(-1070105623)
        Me.ComboBox52.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(517, 67)
        Me.Label53.Name = StringTable.Resolve(-1070169698)
        Me.Label53.Size = New System.Drawing.Size(60, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = StringTable.Resolve(-1070106102)
        '
        'ComboBox54
        '
        Me.ComboBox54.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox54.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox54.FormattingEnabled = True
        Me.ComboBox54.Location = New System.Drawing.Point(595, 25)
        Me.ComboBox54.Name = StringTable.Resolve(-1070106051)
        Me.ComboBox54.NotNull = False
        Me.ComboBox54.PrimaryKey = False
        Me.ComboBox54.SearchKey = False
        Me.ComboBox54.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox54.TabIndex = 1
        Me.ComboBox54.Tag = StringTable.Resolve(-1070106065)
        Me.ComboBox54.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(517, 28)
        Me.Label55.Name = StringTable.Resolve(-1070119593)
        Me.Label55.Size = New System.Drawing.Size(62, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = StringTable.Resolve(-1070106033)
        '
        'TabPage02
        '
        Me.TabPage02.Controls.Add(Me.GroupBox03)
        Me.TabPage02.ImageIndex = 1
        Me.TabPage02.Location = New System.Drawing.Point(4, 26)
        Me.TabPage02.Name = StringTable.Resolve(-1070108987)
        Me.TabPage02.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage02.Size = New System.Drawing.Size(796, 282)
        Me.TabPage02.TabIndex = 1
        Me.TabPage02.Text = StringTable.Resolve(-1070083501)
        Me.TabPage02.UseVisualStyleBackColor = True
        '
        'TabPage03
        '
        Me.TabPage03.Controls.Add(Me.GroupBox05)
        Me.TabPage03.ImageIndex = 2
        Me.TabPage03.Location = New System.Drawing.Point(4, 26)
        Me.TabPage03.Name = StringTable.Resolve(-1070119804)
        Me.TabPage03.Size = New System.Drawing.Size(796, 282)
        Me.TabPage03.TabIndex = 2
        Me.TabPage03.Text = StringTable.Resolve(-1070083514)
        Me.TabPage03.UseVisualStyleBackColor = True
        '
        'GroupBox05
        '
        Me.GroupBox05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox05.Controls.Add(Me.PictureBox42)
        Me.GroupBox05.Controls.Add(Me.Button41)
        Me.GroupBox05.Controls.Add(Me.Text39)
        Me.GroupBox05.Controls.Add(Me.Label40)
        Me.GroupBox05.Controls.Add(Me.Label30)
        Me.GroupBox05.Controls.Add(Me.Date31)
        Me.GroupBox05.Controls.Add(Me.CheckBox02)
        Me.GroupBox05.Controls.Add(Me.TextBox08)
        Me.GroupBox05.Controls.Add(Me.Label17)
        Me.GroupBox05.Controls.Add(Me.CheckBox01)
        Me.GroupBox05.Controls.Add(Me.ComboBox03)
        Me.GroupBox05.Controls.Add(Me.Label15)
        Me.GroupBox05.Controls.Add(Me.Label18)
        Me.GroupBox05.Controls.Add(Me.TimeBox02)
        Me.GroupBox05.Controls.Add(Me.Label14)
        Me.GroupBox05.Controls.Add(Me.TextBox07)
        Me.GroupBox05.Controls.Add(Me.Label13)
        Me.GroupBox05.Controls.Add(Me.DateBox03)
        Me.GroupBox05.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox05.Name = StringTable.Resolve(-1070126184)
        Me.GroupBox05.Size = New System.Drawing.Size(774, 259)
        Me.GroupBox05.TabIndex = 0
        Me.GroupBox05.TabStop = False
        Me.GroupBox05.Text = StringTable.Resolve(-1070083475)
        '
        'PictureBox42
        '
        Me.PictureBox42.Location = New System.Drawing.Point(557, 104)
        Me.PictureBox42.Name = StringTable.Resolve(-1070119729)
        Me.PictureBox42.Size = New System.Drawing.Size(125, 95)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 33
        Me.PictureBox42.TabStop = False
        '
        'Button41
        '
        Me.Button41.Image = ImageResources.GetImage02()
        Me.Button41.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button41.Location = New System.Drawing.Point(461, 179)
        Me.Button41.Name = StringTable.Resolve(-1070119762)
        Me.Button41.Size = New System.Drawing.Size(90, 24)
        Me.Button41.TabIndex = 31
        Me.Button41.Text = StringTable.Resolve(-1070119727)
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Text39
        '
        Me.Text39.Location = New System.Drawing.Point(90, 181)
        Me.Text39.Name = StringTable.Resolve(-1070106013)
        Me.Text39.NotNull = False
        Me.Text39.PrimaryKey = False
        Me.Text39.SearchKey = False
        Me.Text39.Size = New System.Drawing.Size(365, 20)
        Me.Text39.TabIndex = 15
        Me.Text39.Table = Nothing
        Me.Text39.Tag = StringTable.Resolve(-1070119697)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 184)
        Me.Label40.Name = StringTable.Resolve(-1070126567)
        Me.Label40.Size = New System.Drawing.Size(28, 13)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = StringTable.Resolve(-1070119757)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(554, 22)
        Me.Label30.Name = StringTable.Resolve(-1070168559)
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = StringTable.Resolve(-1070083425)
        '
        'Date31
        '
        Me.Date31.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date31.DateValue = ""
        Me.Date31.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date31.Location = New System.Drawing.Point(655, 19)
        Me.Date31.Name = StringTable.Resolve(-1070083450)
        Me.Date31.NotNull = False
        Me.Date31.NumericValue = ""
        Me.Date31.PrimaryKey = False
        Me.Date31.SearchKey = False
        Me.Date31.Size = New System.Drawing.Size(100, 20)
        Me.Date31.TabIndex = 13
        Me.Date31.Tag = StringTable.Resolve(-1070083402)
        Me.Date31.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'CheckBox02
        '
        Me.CheckBox02.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox02.Location = New System.Drawing.Point(395, 75)
        Me.CheckBox02.Name = StringTable.Resolve(-1070124009)
        Me.CheckBox02.Size = New System.Drawing.Size(110, 25)
        Me.CheckBox02.TabIndex = 9
        Me.CheckBox02.Tag = StringTable.Resolve(-1070083363)
        Me.CheckBox02.Text = StringTable.Resolve(-1070083384)
        Me.CheckBox02.UseVisualStyleBackColor = True
        Me.CheckBox02.Visible = False
        '
        'TextBox08
        '
        Me.TextBox08.Location = New System.Drawing.Point(90, 104)
        Me.TextBox08.Multiline = True
        Me.TextBox08.Name = StringTable.Resolve(-1070120458)
        Me.TextBox08.NotNull = False
        Me.TextBox08.PrimaryKey = False
        Me.TextBox08.SearchKey = False
        Me.TextBox08.Size = New System.Drawing.Size(461, 71)
        Me.TextBox08.TabIndex = 11
        Me.TextBox08.Table = Nothing
        Me.TextBox08.Tag = StringTable.Resolve(-1070183767)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 107)
        Me.Label17.Name = StringTable.Resolve(-1070123682)
        Me.Label17.Size = New System.Drawing.Size(65, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = StringTable.Resolve(-1070083334)
        '
        'CheckBox01
        '
        Me.CheckBox01.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox01.Location = New System.Drawing.Point(395, 49)
        Me.CheckBox01.Name = StringTable.Resolve(-1070083348)
        Me.CheckBox01.Size = New System.Drawing.Size(110, 25)
        Me.CheckBox01.TabIndex = 6
        Me.CheckBox01.Tag = StringTable.Resolve(-1070179575)
        Me.CheckBox01.Text = StringTable.Resolve(-1070119280)
        Me.CheckBox01.UseVisualStyleBackColor = True
        Me.CheckBox01.Visible = False
        '
        'ComboBox03
        '
        Me.ComboBox03.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox03.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox03.FormattingEnabled = True
        Me.ComboBox03.Location = New System.Drawing.Point(90, 77)
        Me.ComboBox03.Name = StringTable.Resolve(-1070119281)
        Me.ComboBox03.NotNull = True
        Me.ComboBox03.PrimaryKey = False
        Me.ComboBox03.SearchKey = False
        Me.ComboBox03.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox03.TabIndex = 8
        Me.ComboBox03.Tag = StringTable.Resolve(-1070171844)
        Me.ComboBox03.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 80)
        Me.Label15.Name = StringTable.Resolve(-1070106031)
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = StringTable.Resolve(-1070083475)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 54)
        Me.Label18.Name = StringTable.Resolve(-1070119677)
        Me.Label18.Size = New System.Drawing.Size(52, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = StringTable.Resolve(-1070087492)
        '
        'TimeBox02
        '
        Me.TimeBox02.Location = New System.Drawing.Point(294, 25)
        Me.TimeBox02.Name = StringTable.Resolve(-1070080740)
        Me.TimeBox02.Size = New System.Drawing.Size(65, 20)
        Me.TimeBox02.TabIndex = 3
        Me.TimeBox02.Tag = StringTable.Resolve(-1070080757)
        Me.TimeBox02.Value = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 28)
        Me.Label14.Name = StringTable.Resolve(-1070105918)
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = StringTable.Resolve(-1070168427)
        '
        'TextBox07
        '
        Me.TextBox07.Location = New System.Drawing.Point(90, 51)
        Me.TextBox07.Name = StringTable.Resolve(-1070120548)
        Me.TextBox07.NotNull = False
        Me.TextBox07.PrimaryKey = False
        Me.TextBox07.SearchKey = False
        Me.TextBox07.Size = New System.Drawing.Size(270, 20)
        Me.TextBox07.TabIndex = 5
        Me.TextBox07.Table = Nothing
        Me.TextBox07.Tag = StringTable.Resolve(-1070087626)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(247, 30)
        Me.Label13.Name = StringTable.Resolve(-1070105982)
        Me.Label13.Size = New System.Drawing.Size(34, 20)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = StringTable.Resolve(-1070083097)
        '
        'DateBox03
        '
        Me.DateBox03.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox03.DateValue = ""
        Me.DateBox03.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox03.Location = New System.Drawing.Point(90, 25)
        Me.DateBox03.Name = StringTable.Resolve(-1070168356)
        Me.DateBox03.NotNull = False
        Me.DateBox03.NumericValue = ""
        Me.DateBox03.PrimaryKey = False
        Me.DateBox03.SearchKey = False
        Me.DateBox03.Size = New System.Drawing.Size(100, 20)
        Me.DateBox03.TabIndex = 1
        Me.DateBox03.Tag = StringTable.Resolve(-1070154850)
        Me.DateBox03.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'TabPage04
        '
        Me.TabPage04.Controls.Add(Me.Group20)
        Me.TabPage04.Controls.Add(Me.Group21)
        Me.TabPage04.Controls.Add(Me.Group22)
        Me.TabPage04.ImageIndex = 3
        Me.TabPage04.Location = New System.Drawing.Point(4, 26)
        Me.TabPage04.Name = StringTable.Resolve(-1070119127)
        Me.TabPage04.Size = New System.Drawing.Size(796, 282)
        Me.TabPage04.TabIndex = 3
        Me.TabPage04.Text = StringTable.Resolve(-1070080761)
        Me.TabPage04.UseVisualStyleBackColor = True
        '
        'Group20
        '
        Me.Group20.Controls.Add(Me.Date47)
        Me.Group20.Controls.Add(Me.Date48)
        Me.Group20.Controls.Add(Me.TextBox10)
        Me.Group20.Controls.Add(Me.ComboBox05)
        Me.Group20.Controls.Add(Me.LabelEx09)
        Me.Group20.Controls.Add(Me.LabelEx02)
        Me.Group20.Controls.Add(Me.TextBox09)
        Me.Group20.Controls.Add(Me.NumberBox03)
        Me.Group20.Controls.Add(Me.LabelEx08)
        Me.Group20.Controls.Add(Me.CheckBox03)
        Me.Group20.Controls.Add(Me.LabelEx03)
        Me.Group20.Controls.Add(Me.LabelEx07)
        Me.Group20.Controls.Add(Me.LabelEx04)
        Me.Group20.Controls.Add(Me.NumberBox05)
        Me.Group20.Controls.Add(Me.NumberBox04)
        Me.Group20.Controls.Add(Me.LabelEx06)
        Me.Group20.Controls.Add(Me.LabelEx05)
        Me.Group20.Location = New System.Drawing.Point(400, 10)
        Me.Group20.Name = StringTable.Resolve(-1070126861)
        Me.Group20.Size = New System.Drawing.Size(369, 260)
        Me.Group20.TabIndex = 2
        Me.Group20.TabStop = False
        Me.Group20.Text = StringTable.Resolve(-1070080726)
        '
        'Date47
        '
        Me.Date47.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date47.DateValue = ""
        Me.Date47.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date47.Location = New System.Drawing.Point(257, 78)
        Me.Date47.Name = StringTable.Resolve(-1070126569)
        Me.Date47.NotNull = False
        Me.Date47.NumericValue = ""
        Me.Date47.PrimaryKey = False
        Me.Date47.SearchKey = False
        Me.Date47.Size = New System.Drawing.Size(100, 20)
        Me.Date47.TabIndex = 9
        Me.Date47.Tag = StringTable.Resolve(-1070080681)
        Me.Date47.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'Date48
        '
        Me.Date48.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date48.DateValue = ""
        Me.Date48.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date48.Location = New System.Drawing.Point(257, 52)
        Me.Date48.Name = StringTable.Resolve(-1070126176)
        Me.Date48.NotNull = False
        Me.Date48.NumericValue = ""
        Me.Date48.PrimaryKey = False
        Me.Date48.SearchKey = False
        Me.Date48.Size = New System.Drawing.Size(100, 20)
        Me.Date48.TabIndex = 5
        Me.Date48.Tag = StringTable.Resolve(-1070080652)
        Me.Date48.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(128, 130)
        Me.TextBox10.Name = StringTable.Resolve(-1070120660)
        Me.TextBox10.NotNull = False
        Me.TextBox10.PrimaryKey = False
        Me.TextBox10.SearchKey = False
        Me.TextBox10.Size = New System.Drawing.Size(229, 20)
        Me.TextBox10.TabIndex = 13
        Me.TextBox10.Table = Nothing
        Me.TextBox10.Tag = StringTable.Resolve(-1070072869)
        '
        'ComboBox05
        '
        Me.ComboBox05.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox05.DisplayMember = StringTable.Resolve(-1070154925)
        Me.ComboBox05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox05.FormattingEnabled = True
        Me.ComboBox05.Location = New System.Drawing.Point(128, 25)
        Me.ComboBox05.Name = StringTable.Resolve(-1070080623)
        Me.ComboBox05.NotNull = False
        Me.ComboBox05.PrimaryKey = False
        Me.ComboBox05.SearchKey = False
        Me.ComboBox05.Size = New System.Drawing.Size(229, 21)
        Me.ComboBox05.TabIndex = 1
        Me.ComboBox05.Tag = StringTable.Resolve(-1070080637)
        Me.ComboBox05.ValueMember = StringTable.Resolve(-1070170979)
        '
        'LabelEx09
        '
        Me.LabelEx09.AutoSize = True
        Me.LabelEx09.Location = New System.Drawing.Point(12, 133)
        Me.LabelEx09.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx09.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx09.Name = StringTable.Resolve(-1070080597)
        Me.LabelEx09.Size = New System.Drawing.Size(30, 13)
        Me.LabelEx09.TabIndex = 12
        Me.LabelEx09.Table = Nothing
        Me.LabelEx09.Text = StringTable.Resolve(-1070168260)
        '
        'LabelEx02
        '
        Me.LabelEx02.AutoSize = True
        Me.LabelEx02.Location = New System.Drawing.Point(12, 159)
        Me.LabelEx02.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx02.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx02.Name = StringTable.Resolve(-1070080550)
        Me.LabelEx02.Size = New System.Drawing.Size(110, 13)
        Me.LabelEx02.TabIndex = 14
        Me.LabelEx02.Table = Nothing
        Me.LabelEx02.Text = StringTable.Resolve(-1070080567)
        '
        'TextBox09
        '
        Me.TextBox09.Location = New System.Drawing.Point(128, 104)
        Me.TextBox09.Name = StringTable.Resolve(-1070120520)
        Me.TextBox09.NotNull = False
        Me.TextBox09.PrimaryKey = False
        Me.TextBox09.SearchKey = False
        Me.TextBox09.Size = New System.Drawing.Size(229, 20)
        Me.TextBox09.TabIndex = 11
        Me.TextBox09.Table = Nothing
        Me.TextBox09.Tag = StringTable.Resolve(-1070080524)
        '
        'NumberBox03
        '
        Me.NumberBox03.AllowNegative = False
        Me.NumberBox03.AutoIncrement = False
        Me.NumberBox03.DecimalLength = 0
        Me.NumberBox03.FormatThousand = False
        Me.NumberBox03.IntegerLength = 0
        Me.NumberBox03.Location = New System.Drawing.Point(128, 156)
        Me.NumberBox03.Multiline = True
        Me.NumberBox03.Name = StringTable.Resolve(-1070123633)
        Me.NumberBox03.NotNull = False
        Me.NumberBox03.Number = 0
        Me.NumberBox03.PrimaryKey = False
        Me.NumberBox03.SearchKey = False
        Me.NumberBox03.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox03.TabIndex = 15
        Me.NumberBox03.Table = Nothing
        Me.NumberBox03.Tag = StringTable.Resolve(-1070080997)
        Me.NumberBox03.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox03.Value = StringTable.Resolve(-1070177876)
        '
        'LabelEx08
        '
        Me.LabelEx08.AutoSize = True
        Me.LabelEx08.Location = New System.Drawing.Point(12, 107)
        Me.LabelEx08.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx08.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx08.Name = StringTable.Resolve(-1070081018)
        Me.LabelEx08.Size = New System.Drawing.Size(82, 13)
        Me.LabelEx08.TabIndex = 10
        Me.LabelEx08.Table = Nothing
        Me.LabelEx08.Text = StringTable.Resolve(-1070080971)
        '
        'CheckBox03
        '
        Me.CheckBox03.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox03.Location = New System.Drawing.Point(220, 154)
        Me.CheckBox03.Name = StringTable.Resolve(-1070078917)
        Me.CheckBox03.Size = New System.Drawing.Size(134, 25)
        Me.CheckBox03.TabIndex = 16
        Me.CheckBox03.Tag = StringTable.Resolve(-1070080935)
        Me.CheckBox03.Text = StringTable.Resolve(-1070080959)
        Me.CheckBox03.UseVisualStyleBackColor = True
        '
        'LabelEx03
        '
        Me.LabelEx03.AutoSize = True
        Me.LabelEx03.Location = New System.Drawing.Point(12, 28)
        Me.LabelEx03.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx03.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx03.Name = StringTable.Resolve(-1070080919)
        Me.LabelEx03.Size = New System.Drawing.Size(103, 13)
        Me.LabelEx03.TabIndex = 0
        Me.LabelEx03.Table = Nothing
        Me.LabelEx03.Text = StringTable.Resolve(-1070080872)
        '
        'LabelEx07
        '
        Me.LabelEx07.AutoSize = True
        Me.LabelEx07.Location = New System.Drawing.Point(195, 80)
        Me.LabelEx07.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx07.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx07.Name = StringTable.Resolve(-1070080896)
        Me.LabelEx07.Size = New System.Drawing.Size(55, 13)
        Me.LabelEx07.TabIndex = 8
        Me.LabelEx07.Table = Nothing
        Me.LabelEx07.Text = StringTable.Resolve(-1070080833)
        '
        'LabelEx04
        '
        Me.LabelEx04.AutoSize = True
        Me.LabelEx04.Location = New System.Drawing.Point(12, 55)
        Me.LabelEx04.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx04.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx04.Name = StringTable.Resolve(-1070080864)
        Me.LabelEx04.Size = New System.Drawing.Size(89, 13)
        Me.LabelEx04.TabIndex = 2
        Me.LabelEx04.Table = Nothing
        Me.LabelEx04.Text = StringTable.Resolve(-1070080801)
        '
        'NumberBox05
        '
        Me.NumberBox05.AllowNegative = False
        Me.NumberBox05.AutoIncrement = False
        Me.NumberBox05.DecimalLength = 0
        Me.NumberBox05.FormatThousand = False
        Me.NumberBox05.IntegerLength = 0
        Me.NumberBox05.Location = New System.Drawing.Point(128, 78)
        Me.NumberBox05.Multiline = True
        Me.NumberBox05.Name = StringTable.Resolve(-1070134032)
        Me.NumberBox05.NotNull = False
        Me.NumberBox05.Number = 0
        Me.NumberBox05.PrimaryKey = False
        Me.NumberBox05.SearchKey = False
        Me.NumberBox05.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox05.TabIndex = 7
        Me.NumberBox05.Table = Nothing
        Me.NumberBox05.Tag = StringTable.Resolve(-1070080825)
        Me.NumberBox05.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox05.Value = StringTable.Resolve(-1070177876)
        '
        'NumberBox04
        '
        Me.NumberBox04.AllowNegative = False
        Me.NumberBox04.AutoIncrement = False
        Me.NumberBox04.DecimalLength = 0
        Me.NumberBox04.FormatThousand = False
        Me.NumberBox04.IntegerLength = 0
        Me.NumberBox04.Location = New System.Drawing.Point(128, 52)
        Me.NumberBox04.Multiline = True
        Me.NumberBox04.Name = StringTable.Resolve(-1070123700)
        Me.NumberBox04.NotNull = False
        Me.NumberBox04.Number = 0
        Me.NumberBox04.PrimaryKey = False
        Me.NumberBox04.SearchKey = False
        Me.NumberBox04.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox04.TabIndex = 3
        Me.NumberBox04.Table = Nothing
        Me.NumberBox04.Tag = StringTable.Resolve(-1070080797)
        Me.NumberBox04.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox04.Value = StringTable.Resolve(-1070177876)
        '
        'LabelEx06
        '
        Me.LabelEx06.AutoSize = True
        Me.LabelEx06.Location = New System.Drawing.Point(12, 81)
        Me.LabelEx06.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx06.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx06.Name = StringTable.Resolve(-1070080241)
        Me.LabelEx06.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx06.TabIndex = 6
        Me.LabelEx06.Table = Nothing
        Me.LabelEx06.Text = StringTable.Resolve(-1070080194)
        '
        'LabelEx05
        '
        Me.LabelEx05.AutoSize = True
        Me.LabelEx05.Location = New System.Drawing.Point(195, 55)
        Me.LabelEx05.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx05.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx05.Name = StringTable.Resolve(-1070080217)
        Me.LabelEx05.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx05.TabIndex = 4
        Me.LabelEx05.Table = Nothing
        Me.LabelEx05.Text = StringTable.Resolve(-1070080170)
        '
        'Group21
        '
        Me.Group21.Controls.Add(Me.Date44)
        Me.Group21.Controls.Add(Me.Date43)
        Me.Group21.Controls.Add(Me.LabelEx12)
        Me.Group21.Controls.Add(Me.ComboBox04)
        Me.Group21.Controls.Add(Me.Text13)
        Me.Group21.Controls.Add(Me.LabelEx01)
        Me.Group21.Controls.Add(Me.LabelEx14)
        Me.Group21.Controls.Add(Me.Label19)
        Me.Group21.Controls.Add(Me.Number18)
        Me.Group21.Controls.Add(Me.Number15)
        Me.Group21.Controls.Add(Me.LabelEx17)
        Me.Group21.Controls.Add(Me.Label16)
        Me.Group21.Location = New System.Drawing.Point(10, 10)
        Me.Group21.Name = StringTable.Resolve(-1070123719)
        Me.Group21.Size = New System.Drawing.Size(369, 125)
        Me.Group21.TabIndex = 0
        Me.Group21.TabStop = False
        Me.Group21.Text = StringTable.Resolve(-1070080186)
        '
        'Date44
        '
        Me.Date44.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date44.DateValue = ""
        Me.Date44.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date44.Location = New System.Drawing.Point(257, 73)
        Me.Date44.Name = StringTable.Resolve(-1070123616)
        Me.Date44.NotNull = False
        Me.Date44.NumericValue = ""
        Me.Date44.PrimaryKey = False
        Me.Date44.SearchKey = False
        Me.Date44.Size = New System.Drawing.Size(100, 20)
        Me.Date44.TabIndex = 9
        Me.Date44.Tag = StringTable.Resolve(-1070080157)
        Me.Date44.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'Date43
        '
        Me.Date43.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date43.DateValue = ""
        Me.Date43.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date43.Location = New System.Drawing.Point(257, 47)
        Me.Date43.Name = StringTable.Resolve(-1070080128)
        Me.Date43.NotNull = False
        Me.Date43.NumericValue = ""
        Me.Date43.PrimaryKey = False
        Me.Date43.SearchKey = False
        Me.Date43.Size = New System.Drawing.Size(100, 20)
        Me.Date43.TabIndex = 5
        Me.Date43.Tag = StringTable.Resolve(-1070080080)
        Me.Date43.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.Location = New System.Drawing.Point(195, 75)
        Me.LabelEx12.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx12.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx12.Name = StringTable.Resolve(-1070080035)
        Me.LabelEx12.Size = New System.Drawing.Size(55, 13)
        Me.LabelEx12.TabIndex = 8
        Me.LabelEx12.Table = Nothing
        Me.LabelEx12.Text = StringTable.Resolve(-1070080833)
        '
        'ComboBox04
        '
        Me.ComboBox04.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox04.DisplayMember = StringTable.Resolve(-1070154925)
        Me.ComboBox04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox04.FormattingEnabled = True
        Me.ComboBox04.Location = New System.Drawing.Point(128, 20)
        Me.ComboBox04.Name = StringTable.Resolve(-1070105952)
        Me.ComboBox04.NotNull = False
        Me.ComboBox04.PrimaryKey = False
        Me.ComboBox04.SearchKey = False
        Me.ComboBox04.Size = New System.Drawing.Size(229, 21)
        Me.ComboBox04.TabIndex = 1
        Me.ComboBox04.Tag = StringTable.Resolve(-1070080051)
        Me.ComboBox04.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Text13
        '
        Me.Text13.Location = New System.Drawing.Point(128, 100)
        Me.Text13.Name = StringTable.Resolve(-1070119846)
        Me.Text13.NotNull = False
        Me.Text13.PrimaryKey = False
        Me.Text13.SearchKey = False
        Me.Text13.Size = New System.Drawing.Size(229, 20)
        Me.Text13.TabIndex = 11
        Me.Text13.Table = Nothing
        Me.Text13.Tag = StringTable.Resolve(-1070072915)
        '
        'LabelEx01
        '
        Me.LabelEx01.AutoSize = True
        Me.LabelEx01.Location = New System.Drawing.Point(12, 23)
        Me.LabelEx01.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx01.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx01.Name = StringTable.Resolve(-1070080022)
        Me.LabelEx01.Size = New System.Drawing.Size(80, 13)
        Me.LabelEx01.TabIndex = 0
        Me.LabelEx01.Table = Nothing
        Me.LabelEx01.Text = StringTable.Resolve(-1070080487)
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.Location = New System.Drawing.Point(12, 103)
        Me.LabelEx14.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx14.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx14.Name = StringTable.Resolve(-1070080511)
        Me.LabelEx14.Size = New System.Drawing.Size(30, 13)
        Me.LabelEx14.TabIndex = 10
        Me.LabelEx14.Table = Nothing
        Me.LabelEx14.Text = StringTable.Resolve(-1070168260)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 50)
        Me.Label19.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label19.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label19.Name = StringTable.Resolve(-1070080463)
        Me.Label19.Size = New System.Drawing.Size(89, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Table = Nothing
        Me.Label19.Text = StringTable.Resolve(-1070080801)
        '
        'Number18
        '
        Me.Number18.AllowNegative = False
        Me.Number18.AutoIncrement = False
        Me.Number18.DecimalLength = 0
        Me.Number18.FormatThousand = False
        Me.Number18.IntegerLength = 0
        Me.Number18.Location = New System.Drawing.Point(128, 47)
        Me.Number18.Multiline = True
        Me.Number18.Name = StringTable.Resolve(-1070080479)
        Me.Number18.NotNull = False
        Me.Number18.Number = 0
        Me.Number18.PrimaryKey = False
        Me.Number18.SearchKey = False
        Me.Number18.Size = New System.Drawing.Size(50, 20)
        Me.Number18.TabIndex = 3
        Me.Number18.Table = Nothing
        Me.Number18.Tag = StringTable.Resolve(-1070080430)
        Me.Number18.Text = StringTable.Resolve(-1070177876)
        Me.Number18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Number18.Value = StringTable.Resolve(-1070177876)
        '
        'Number15
        '
        Me.Number15.AllowNegative = False
        Me.Number15.AutoIncrement = False
        Me.Number15.DecimalLength = 0
        Me.Number15.FormatThousand = False
        Me.Number15.IntegerLength = 0
        Me.Number15.Location = New System.Drawing.Point(128, 73)
        Me.Number15.Multiline = True
        Me.Number15.Name = StringTable.Resolve(-1070080386)
        Me.Number15.NotNull = False
        Me.Number15.Number = 0
        Me.Number15.PrimaryKey = False
        Me.Number15.SearchKey = False
        Me.Number15.Size = New System.Drawing.Size(50, 20)
        Me.Number15.TabIndex = 7
        Me.Number15.Table = Nothing
        Me.Number15.Tag = StringTable.Resolve(-1070080401)
        Me.Number15.Text = StringTable.Resolve(-1070177876)
        Me.Number15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Number15.Value = StringTable.Resolve(-1070177876)
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.Location = New System.Drawing.Point(195, 49)
        Me.LabelEx17.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx17.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx17.Name = StringTable.Resolve(-1070080373)
        Me.LabelEx17.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx17.TabIndex = 4
        Me.LabelEx17.Table = Nothing
        Me.LabelEx17.Text = StringTable.Resolve(-1070080170)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 76)
        Me.Label16.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label16.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label16.Name = StringTable.Resolve(-1070080325)
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Table = Nothing
        Me.Label16.Text = StringTable.Resolve(-1070080341)
        '
        'Group22
        '
        Me.Group22.Controls.Add(Me.Date45)
        Me.Group22.Controls.Add(Me.Date46)
        Me.Group22.Controls.Add(Me.Text10)
        Me.Group22.Controls.Add(Me.ComboBox2)
        Me.Group22.Controls.Add(Me.LabelEx11)
        Me.Group22.Controls.Add(Me.Label3)
        Me.Group22.Controls.Add(Me.Label5)
        Me.Group22.Controls.Add(Me.Label7)
        Me.Group22.Controls.Add(Me.Number4)
        Me.Group22.Controls.Add(Me.Number8)
        Me.Group22.Controls.Add(Me.Label6)
        Me.Group22.Controls.Add(Me.Label9)
        Me.Group22.Location = New System.Drawing.Point(10, 140)
        Me.Group22.Name = StringTable.Resolve(-1070123600)
        Me.Group22.Size = New System.Drawing.Size(369, 130)
        Me.Group22.TabIndex = 1
        Me.Group22.TabStop = False
        Me.Group22.Text = StringTable.Resolve(-1070080289)
        '
        'Date45
        '
        Me.Date45.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date45.DateValue = ""
        Me.Date45.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date45.Location = New System.Drawing.Point(257, 73)
        Me.Date45.Name = StringTable.Resolve(-1070123632)
        Me.Date45.NotNull = False
        Me.Date45.NumericValue = ""
        Me.Date45.PrimaryKey = False
        Me.Date45.SearchKey = False
        Me.Date45.Size = New System.Drawing.Size(100, 20)
        Me.Date45.TabIndex = 9
        Me.Date45.Tag = StringTable.Resolve(-1070080257)
        Me.Date45.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'Date46
        '
        Me.Date46.CustomFormat = StringTable.Resolve(-1070173066)
        Me.Date46.DateValue = ""
        Me.Date46.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Date46.Location = New System.Drawing.Point(257, 47)
        Me.Date46.Name = StringTable.Resolve(-1070081764)
        Me.Date46.NotNull = False
        Me.Date46.NumericValue = ""
        Me.Date46.PrimaryKey = False
        Me.Date46.SearchKey = False
        Me.Date46.Size = New System.Drawing.Size(100, 20)
        Me.Date46.TabIndex = 5
        Me.Date46.Tag = StringTable.Resolve(-1070081780)
        Me.Date46.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'Text10
        '
        Me.Text10.Location = New System.Drawing.Point(128, 100)
        Me.Text10.Name = StringTable.Resolve(-1070119161)
        Me.Text10.NotNull = False
        Me.Text10.PrimaryKey = False
        Me.Text10.SearchKey = False
        Me.Text10.Size = New System.Drawing.Size(229, 20)
        Me.Text10.TabIndex = 11
        Me.Text10.Table = Nothing
        Me.Text10.Tag = StringTable.Resolve(-1070081751)
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBox2.DisplayMember = StringTable.Resolve(-1070154925)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(128, 20)
        Me.ComboBox2.Name = StringTable.Resolve(-1070123963)
        Me.ComboBox2.NotNull = False
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = False
        Me.ComboBox2.Size = New System.Drawing.Size(229, 21)
        Me.ComboBox2.TabIndex = 1
        Me.ComboBox2.Tag = StringTable.Resolve(-1070081753)
        Me.ComboBox2.ValueMember = StringTable.Resolve(-1070170979)
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.Location = New System.Drawing.Point(12, 103)
        Me.LabelEx11.LookupCode = StringTable.Resolve(-1070129925)
        Me.LabelEx11.LookupValue = StringTable.Resolve(-1070129944)
        Me.LabelEx11.Name = StringTable.Resolve(-1070081726)
        Me.LabelEx11.Size = New System.Drawing.Size(30, 13)
        Me.LabelEx11.TabIndex = 10
        Me.LabelEx11.Table = Nothing
        Me.LabelEx11.Text = StringTable.Resolve(-1070168260)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 23)
        Me.Label3.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label3.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label3.Name = StringTable.Resolve(-1070081678)
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Table = Nothing
        Me.Label3.Text = StringTable.Resolve(-1070081694)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 50)
        Me.Label5.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label5.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label5.Name = StringTable.Resolve(-1070081651)
        Me.Label5.Size = New System.Drawing.Size(89, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Table = Nothing
        Me.Label5.Text = StringTable.Resolve(-1070080801)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(195, 75)
        Me.Label7.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label7.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label7.Name = StringTable.Resolve(-1070081603)
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Table = Nothing
        Me.Label7.Text = StringTable.Resolve(-1070080833)
        '
        'Number4
        '
        Me.Number4.AllowNegative = False
        Me.Number4.AutoIncrement = False
        Me.Number4.DecimalLength = 0
        Me.Number4.FormatThousand = False
        Me.Number4.IntegerLength = 0
        Me.Number4.Location = New System.Drawing.Point(128, 47)
        Me.Number4.Multiline = True
        Me.Number4.Name = StringTable.Resolve(-1070134141)
        Me.Number4.NotNull = False
        Me.Number4.Number = 0
        Me.Number4.PrimaryKey = False
        Me.Number4.SearchKey = False
        Me.Number4.Size = New System.Drawing.Size(50, 20)
        Me.Number4.TabIndex = 3
        Me.Number4.Table = Nothing
        Me.Number4.Tag = StringTable.Resolve(-1070081619)
        Me.Number4.Text = StringTable.Resolve(-1070177876)
        Me.Number4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Number4.Value = StringTable.Resolve(-1070177876)
        '
        'Number8
        '
        Me.Number8.AllowNegative = False
        Me.Number8.AutoIncrement = False
        Me.Number8.DecimalLength = 0
        Me.Number8.FormatThousand = False
        Me.Number8.IntegerLength = 0
        Me.Number8.Location = New System.Drawing.Point(128, 73)
        Me.Number8.Multiline = True
        Me.Number8.Name = StringTable.Resolve(-1070130059)
        Me.Number8.NotNull = False
        Me.Number8.Number = 0
        Me.Number8.PrimaryKey = False
        Me.Number8.SearchKey = False
        Me.Number8.Size = New System.Drawing.Size(50, 20)
        Me.Number8.TabIndex = 7
        Me.Number8.Table = Nothing
        Me.Number8.Tag = StringTable.Resolve(-1070081591)
        Me.Number8.Text = StringTable.Resolve(-1070177876)
        Me.Number8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Number8.Value = StringTable.Resolve(-1070177876)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(195, 49)
        Me.Label6.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label6.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label6.Name = StringTable.Resolve(-1070081547)
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Table = Nothing
        Me.Label6.Text = StringTable.Resolve(-1070080170)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 76)
        Me.Label9.LookupCode = StringTable.Resolve(-1070129925)
        Me.Label9.LookupValue = StringTable.Resolve(-1070129944)
        Me.Label9.Name = StringTable.Resolve(-1070081563)
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Table = Nothing
        Me.Label9.Text = StringTable.Resolve(-1070080341)
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.ListView29)
        Me.TabPage28.ImageIndex = 4
        Me.TabPage28.Location = New System.Drawing.Point(4, 26)
        Me.TabPage28.Name = StringTable.Resolve(-1070119082)
        Me.TabPage28.Size = New System.Drawing.Size(796, 282)
        Me.TabPage28.TabIndex = 4
        Me.TabPage28.Text = StringTable.Resolve(-1070082027)
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'ListView29
        '
        Me.ListView29.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.DelegatedByReadOnly
        Me.ListView29.FullRowSelect = True
        Me.ListView29.Location = New System.Drawing.Point(13, 15)
        Me.ListView29.Name = StringTable.Resolve(-1070081987)
        Me.ListView29.Size = New System.Drawing.Size(766, 253)
        Me.ListView29.TabIndex = 0
        Me.ListView29.UseCompatibleStateImageBehavior = False
        Me.ListView29.View = System.Windows.Forms.View.Details
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.ListView34)
        Me.TabPage33.ImageIndex = 5
        Me.TabPage33.Location = New System.Drawing.Point(4, 26)
        Me.TabPage33.Name = StringTable.Resolve(-1070119052)
        Me.TabPage33.Size = New System.Drawing.Size(796, 282)
        Me.TabPage33.TabIndex = 5
        Me.TabPage33.Text = StringTable.Resolve(-1070165917)
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'ListView34
        '
        Me.ListView34.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.DelegatedByReadOnly
        Me.ListView34.FullRowSelect = True
        Me.ListView34.Location = New System.Drawing.Point(13, 15)
        Me.ListView34.Name = StringTable.Resolve(-1070119080)
        Me.ListView34.Size = New System.Drawing.Size(766, 253)
        Me.ListView34.TabIndex = 1
        Me.ListView34.UseCompatibleStateImageBehavior = False
        Me.ListView34.View = System.Windows.Forms.View.Details
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.ListView36)
        Me.TabPage35.ImageIndex = 6
        Me.TabPage35.Location = New System.Drawing.Point(4, 26)
        Me.TabPage35.Name = StringTable.Resolve(-1070119036)
        Me.TabPage35.Size = New System.Drawing.Size(796, 282)
        Me.TabPage35.TabIndex = 6
        Me.TabPage35.Text = StringTable.Resolve(-1070163295)
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'ListView36
        '
        Me.ListView36.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.DelegatedByReadOnly
        Me.ListView36.FullRowSelect = True
        Me.ListView36.Location = New System.Drawing.Point(13, 15)
        Me.ListView36.Name = StringTable.Resolve(-1070119099)
        Me.ListView36.Size = New System.Drawing.Size(766, 253)
        Me.ListView36.TabIndex = 2
        Me.ListView36.UseCompatibleStateImageBehavior = False
        Me.ListView36.View = System.Windows.Forms.View.Details
        '
        'TabPage37
        '
        Me.TabPage37.Controls.Add(Me.ListView38)
        Me.TabPage37.ImageIndex = 7
        Me.TabPage37.Location = New System.Drawing.Point(4, 26)
        Me.TabPage37.Name = StringTable.Resolve(-1070119160)
        Me.TabPage37.Size = New System.Drawing.Size(796, 282)
        Me.TabPage37.TabIndex = 7
        Me.TabPage37.Text = StringTable.Resolve(-1070118989)
        Me.TabPage37.UseVisualStyleBackColor = True
        '
        'ListView38
        '
        Me.ListView38.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.DelegatedByReadOnly
        Me.ListView38.FullRowSelect = True
        Me.ListView38.Location = New System.Drawing.Point(13, 15)
        Me.ListView38.Name = StringTable.Resolve(-1070119007)
        Me.ListView38.Size = New System.Drawing.Size(766, 253)
        Me.ListView38.TabIndex = 3
        Me.ListView38.UseCompatibleStateImageBehavior = False
        Me.ListView38.View = System.Windows.Forms.View.Details
        '
        'ImageList32
        '
        Me.ImageList32.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070118958)), System.Windows.Forms.ImageListStreamer)
        Me.ImageList32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList32.Images.SetKeyName(0, StringTable.Resolve(-1070118914))
        Me.ImageList32.Images.SetKeyName(1, StringTable.Resolve(-1070126882))
        Me.ImageList32.Images.SetKeyName(2, StringTable.Resolve(-1070126934))
        Me.ImageList32.Images.SetKeyName(3, StringTable.Resolve(-1070119421))
        Me.ImageList32.Images.SetKeyName(4, StringTable.Resolve(-1070126967))
        Me.ImageList32.Images.SetKeyName(5, StringTable.Resolve(-1070119383))
        Me.ImageList32.Images.SetKeyName(6, StringTable.Resolve(-1070119331))
        Me.ImageList32.Images.SetKeyName(7, StringTable.Resolve(-1070119298))
        '
        'Button56
        '
        Me.Button56.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button56.Image = ImageResources.GetImage28()
        Me.Button56.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button56.Location = New System.Drawing.Point(290, 499)
        Me.Button56.Name = StringTable.Resolve(-1070120473)
        Me.Button56.Size = New System.Drawing.Size(85, 24)
        Me.Button56.TabIndex = 11
        Me.Button56.Text = StringTable.Resolve(-1070120952)
        Me.Button56.UseVisualStyleBackColor = True
        '
        'ContextMenu57
        '
        Me.ContextMenu57.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem58, Me.MenuItem59, Me.MenuItem60, Me.PopupMenuItem4, Me.PopupMenuItem8})
        Me.ContextMenu57.Name = StringTable.Resolve(-1070120954)
        Me.ContextMenu57.Size = New System.Drawing.Size(145, 114)
        '
        'MenuItem58
        '
        Me.MenuItem58.Image = ImageResources.GetImage13()
        Me.MenuItem58.Name = StringTable.Resolve(-1070120906)
        Me.MenuItem58.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem58.Tag = StringTable.Resolve(-1070178132)
        Me.MenuItem58.Text = StringTable.Resolve(-1070165917)
        '
        'MenuItem59
        '
        Me.MenuItem59.Image = ImageResources.GetImage18()
        Me.MenuItem59.Name = StringTable.Resolve(-1070120869)
        Me.MenuItem59.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem59.Tag = StringTable.Resolve(-1070178140)
        Me.MenuItem59.Text = StringTable.Resolve(-1070082005)
        '
        'MenuItem60
        '
        Me.MenuItem60.Image = ImageResources.GetImage40()
        Me.MenuItem60.Name = StringTable.Resolve(-1070120896)
        Me.MenuItem60.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem60.Tag = StringTable.Resolve(-1070178084)
        Me.MenuItem60.Text = StringTable.Resolve(-1070120843)
        '
        'PopupMenuItem4
        '
        Me.PopupMenuItem4.Image = ImageResources.GetImage47()
        Me.PopupMenuItem4.Name = StringTable.Resolve(-1070120859)
        Me.PopupMenuItem4.Size = New System.Drawing.Size(144, 22)
        Me.PopupMenuItem4.Tag = StringTable.Resolve(-1070178092)
        Me.PopupMenuItem4.Text = StringTable.Resolve(-1070163295)
        '
        'PopupMenuItem8
        '
        Me.PopupMenuItem8.Image = ImageResources.GetImage43()
        Me.PopupMenuItem8.Name = StringTable.Resolve(-1070127979)
        Me.PopupMenuItem8.Size = New System.Drawing.Size(144, 22)
        Me.PopupMenuItem8.Tag = StringTable.Resolve(-1070178060)
        Me.PopupMenuItem8.Text = StringTable.Resolve(-1070081954)
        '
        'ImportButton
        '
        Me.ImportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ImportButton.Image = ImageResources.GetImage37()
        Me.ImportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportButton.Location = New System.Drawing.Point(390, 499)
        Me.ImportButton.Name = StringTable.Resolve(-1070120078)
        Me.ImportButton.Size = New System.Drawing.Size(85, 24)
        Me.ImportButton.TabIndex = 12
        Me.ImportButton.Text = StringTable.Resolve(-1070120091)
        Me.ImportButton.UseVisualStyleBackColor = True
        Me.ImportButton.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(10, 30)
        Me.LinkLabel2.Name = StringTable.Resolve(-1070169668)
        Me.LinkLabel2.Size = New System.Drawing.Size(46, 13)
        Me.LinkLabel2.TabIndex = 0
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Tag = StringTable.Resolve(-1070106403)
        Me.LinkLabel2.Text = StringTable.Resolve(-1070164422)
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(10, 30)
        Me.LinkLabel3.Name = StringTable.Resolve(-1070105668)
        Me.LinkLabel3.Size = New System.Drawing.Size(46, 13)
        Me.LinkLabel3.TabIndex = 0
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Tag = StringTable.Resolve(-1070106492)
        Me.LinkLabel3.Text = StringTable.Resolve(-1070164422)
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(10, 30)
        Me.LinkLabel4.Name = StringTable.Resolve(-1070119522)
        Me.LinkLabel4.Size = New System.Drawing.Size(46, 13)
        Me.LinkLabel4.TabIndex = 0
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Tag = StringTable.Resolve(-1070072950)
        Me.LinkLabel4.Text = StringTable.Resolve(-1070164422)
        '
        'ConfigurationForm
        '
        Me.ClientSize = New System.Drawing.Size(820, 525)
        Me.ControlBox = False
        Me.Controls.Add(Me.ImportButton)
        Me.Controls.Add(Me.Button56)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.Resolve(-1070137246)
        Me.PopupControl = Me.ContextMenu57
        Me.Text = StringTable.Resolve(-1070165609)
        Me.TipControl = Me.ToolTip27
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.Button56, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.ImportButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox01.ResumeLayout(False)
        Me.GroupBox01.PerformLayout()
        Me.GroupBox02.ResumeLayout(False)
        Me.GroupBox02.PerformLayout()
        Me.GroupBox04.ResumeLayout(False)
        Me.GroupBox04.PerformLayout()
        Me.GroupBox03.ResumeLayout(False)
        Me.GroupBox03.PerformLayout()
        Me.TabControl01.ResumeLayout(False)
        Me.TabPage01.ResumeLayout(False)
        Me.Group49.ResumeLayout(False)
        Me.Group49.PerformLayout()
        Me.TabPage02.ResumeLayout(False)
        Me.TabPage03.ResumeLayout(False)
        Me.GroupBox05.ResumeLayout(False)
        Me.GroupBox05.PerformLayout()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage04.ResumeLayout(False)
        Me.Group20.ResumeLayout(False)
        Me.Group20.PerformLayout()
        Me.Group21.ResumeLayout(False)
        Me.Group21.PerformLayout()
        Me.Group22.ResumeLayout(False)
        Me.Group22.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage37.ResumeLayout(False)
        Me.ContextMenu57.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
