Partial Class ConcessionListForm
    Inherits Digital.Forms.FrmBase

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConcessionListForm))
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New Digital.Controls.TextBoxEx
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.FifthCaptionLabel = New System.Windows.Forms.Label
        Me.ThirdLink = New System.Windows.Forms.LinkLabel
        Me.ThirdDropDown = New Digital.Controls.DropDownEx
        Me.FirstLink = New System.Windows.Forms.LinkLabel
        Me.SecondLink = New System.Windows.Forms.LinkLabel
        Me.SecondDropDown = New Digital.Controls.DropDownEx
        Me.DropDown = New Digital.Controls.DropDownEx
        Me.FirstComboBox = New Digital.Controls.ComboBoxEx
        Me.CaptionLabel13 = New System.Windows.Forms.Label
        Me.LowerTabControl = New System.Windows.Forms.TabControl
        Me.FourthTab = New System.Windows.Forms.TabPage
        Me.ThirdListView = New Digital.Controls.ListViewEx
        Me.FifthTab = New System.Windows.Forms.TabPage
        Me.Explorer = New Digital.CompoundControls.ExplorerView
        Me.SixthTab = New System.Windows.Forms.TabPage
        Me.FourthListView = New Digital.Controls.ListViewEx
        Me.ThirdTab = New System.Windows.Forms.TabPage
        Me.SecondListView = New Digital.Controls.ListViewEx
        Me.FirstTab = New System.Windows.Forms.TabPage
        Me.FirstListView = New Digital.Controls.ListViewEx
        Me.Images = New System.Windows.Forms.ImageList(Me._components)
        Me.ThirdGroupBox = New System.Windows.Forms.GroupBox
        Me.SecondDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel14 = New System.Windows.Forms.Label
        Me.ThirdDateBox = New Digital.Controls.DateBox
        Me.FourthDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel15 = New System.Windows.Forms.Label
        Me.CaptionLabel16 = New System.Windows.Forms.Label
        Me.SecondComboBox = New Digital.Controls.ComboBoxEx
        Me.ThirdComboBox = New Digital.Controls.ComboBoxEx
        Me.CaptionLabel17 = New System.Windows.Forms.Label
        Me.UpperTabControl = New System.Windows.Forms.TabControl
        Me.SeventhTab = New System.Windows.Forms.TabPage
        Me.FourthGroupBox = New System.Windows.Forms.GroupBox
        Me.SecondTextBox = New Digital.Controls.TextBoxEx
        Me.CaptionLabel18 = New System.Windows.Forms.Label
        Me.FifthDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel19 = New System.Windows.Forms.Label
        Me.FifthGroupBox = New System.Windows.Forms.GroupBox
        Me.ThirdTextBox = New Digital.Controls.TextBoxEx
        Me.CaptionLabel20 = New System.Windows.Forms.Label
        Me.SixthDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel21 = New System.Windows.Forms.Label
        Me.SixthGroupBox = New System.Windows.Forms.GroupBox
        Me.FourthTextBox = New Digital.Controls.TextBoxEx
        Me.SeventhDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel22 = New System.Windows.Forms.Label
        Me.CaptionLabel23 = New System.Windows.Forms.Label
        Me.SeventhGroupBox = New System.Windows.Forms.GroupBox
        Me.FirstTextBox = New Digital.Controls.TextBoxEx
        Me.EighthDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel24 = New System.Windows.Forms.Label
        Me.CaptionLabel25 = New System.Windows.Forms.Label
        Me.SecondTab = New System.Windows.Forms.TabPage
        Me.SecondGroupBox = New System.Windows.Forms.GroupBox
        Me.EleventhCaptionLabel = New System.Windows.Forms.Label
        Me.TwelfthCaptionLabel = New System.Windows.Forms.Label
        Me.NinthCaptionLabel = New System.Windows.Forms.Label
        Me.TenthCaptionLabel = New System.Windows.Forms.Label
        Me.SeventhCaptionLabel = New System.Windows.Forms.Label
        Me.EighthCaptionLabel = New System.Windows.Forms.Label
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox
        Me.SixthCaptionLabel = New System.Windows.Forms.Label
        Me.FirstGroupBox = New System.Windows.Forms.GroupBox
        Me.FourthCaptionLabel = New System.Windows.Forms.Label
        Me.SecondNumberBox = New Digital.Controls.NumberBox
        Me.FifthTextBox = New Digital.Controls.TextBoxEx
        Me.FirstCaptionLabel = New System.Windows.Forms.Label
        Me.DateBox = New Digital.Controls.DateBox
        Me.SecondCaptionLabel = New System.Windows.Forms.Label
        Me.FirstNumberBox = New Digital.Controls.NumberBox
        Me.ThirdCaptionLabel = New System.Windows.Forms.Label
        Me.EighthTab = New System.Windows.Forms.TabPage
        Me.EighthGroupBox = New System.Windows.Forms.GroupBox
        Me.NinthDateBox = New Digital.Controls.DateBox
        Me.CaptionLabel26 = New System.Windows.Forms.Label
        Me.CaptionLabel27 = New System.Windows.Forms.Label
        Me.NinthTab = New System.Windows.Forms.TabPage
        Me.NinthGroupBox = New System.Windows.Forms.GroupBox
        Me.FourthComboBox = New Digital.Controls.ComboBoxEx
        Me.CaptionLabel28 = New System.Windows.Forms.Label
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox
        Me.ThirdNumberBox = New Digital.Controls.NumberBox
        Me.CaptionLabel29 = New System.Windows.Forms.Label
        Me.FifthComboBox = New Digital.Controls.ComboBoxEx
        Me.CaptionLabel30 = New System.Windows.Forms.Label
        Me.SixthComboBox = New Digital.Controls.ComboBoxEx
        Me.SeventhComboBox = New Digital.Controls.ComboBoxEx
        Me.CaptionLabel31 = New System.Windows.Forms.Label
        Me.CaptionLabel32 = New System.Windows.Forms.Label
        Me.CaptionLabel33 = New System.Windows.Forms.Label
        Me.FourthNumberBox = New Digital.Controls.NumberBox
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.FirstMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FourthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.EighthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SixthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NinthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FifthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SeventhMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfirmButton = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        Me.LowerTabControl.SuspendLayout()
        Me.FourthTab.SuspendLayout()
        Me.FifthTab.SuspendLayout()
        Me.SixthTab.SuspendLayout()
        Me.ThirdTab.SuspendLayout()
        Me.FirstTab.SuspendLayout()
        Me.ThirdGroupBox.SuspendLayout()
        Me.UpperTabControl.SuspendLayout()
        Me.SeventhTab.SuspendLayout()
        Me.FourthGroupBox.SuspendLayout()
        Me.FifthGroupBox.SuspendLayout()
        Me.SixthGroupBox.SuspendLayout()
        Me.SeventhGroupBox.SuspendLayout()
        Me.SecondTab.SuspendLayout()
        Me.SecondGroupBox.SuspendLayout()
        Me.FirstGroupBox.SuspendLayout()
        Me.EighthTab.SuspendLayout()
        Me.EighthGroupBox.SuspendLayout()
        Me.NinthTab.SuspendLayout()
        Me.NinthGroupBox.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(820, 499)
        '
        'Images
        '
        MyBase.Images.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070106226)), System.Windows.Forms.ImageListStreamer)
        MyBase.Images.Images.SetKeyName(0, StringTable.Resolve(-1070106185))
        MyBase.Images.Images.SetKeyName(1, StringTable.Resolve(-1070106201))
        MyBase.Images.Images.SetKeyName(2, StringTable.Resolve(-1070106166))
        MyBase.Images.Images.SetKeyName(3, StringTable.Resolve(-1070106118))
        MyBase.Images.Images.SetKeyName(4, StringTable.Resolve(-1070106134))
        MyBase.Images.Images.SetKeyName(5, StringTable.Resolve(-1070106597))
        MyBase.Images.Images.SetKeyName(6, StringTable.Resolve(-1070106614))
        MyBase.Images.Images.SetKeyName(7, StringTable.Resolve(-1070106567))
        MyBase.Images.Images.SetKeyName(8, StringTable.Resolve(-1070106584))
        MyBase.Images.Images.SetKeyName(9, StringTable.Resolve(-1070106534))
        MyBase.Images.Images.SetKeyName(10, StringTable.Resolve(-1070106546))
        MyBase.Images.Images.SetKeyName(11, StringTable.Resolve(-1070106497))
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(820, 15)
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070165917)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 554)
        Me.GraphicLabel2.Size = New System.Drawing.Size(820, 15)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MainGroupBox)
        Me.MainPanel.Size = New System.Drawing.Size(820, 499)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(729, 574)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(639, 574)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 574)
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.Red
        Me.DescriptionLabel.Location = New System.Drawing.Point(10, 22)
        Me.DescriptionLabel.Name = StringTable.Resolve(-1070168871)
        Me.DescriptionLabel.Size = New System.Drawing.Size(60, 20)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = StringTable.Resolve(-1070168874)
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(68, 19)
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Name = StringTable.Resolve(-1070120694)
        Me.DescriptionTextBox.NotNull = False
        Me.DescriptionTextBox.PrimaryKey = False
        Me.DescriptionTextBox.SearchKey = True
        Me.DescriptionTextBox.Size = New System.Drawing.Size(525, 40)
        Me.DescriptionTextBox.TabIndex = 53
        Me.DescriptionTextBox.Table = Nothing
        Me.DescriptionTextBox.Tag = StringTable.Resolve(-1070183767)
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroupBox.Controls.Add(Me.FifthCaptionLabel)
        Me.MainGroupBox.Controls.Add(Me.ThirdLink)
        Me.MainGroupBox.Controls.Add(Me.ThirdDropDown)
        Me.MainGroupBox.Controls.Add(Me.FirstLink)
        Me.MainGroupBox.Controls.Add(Me.SecondLink)
        Me.MainGroupBox.Controls.Add(Me.SecondDropDown)
        Me.MainGroupBox.Controls.Add(Me.DropDown)
        Me.MainGroupBox.Controls.Add(Me.FirstComboBox)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel13)
        Me.MainGroupBox.Controls.Add(Me.LowerTabControl)
        Me.MainGroupBox.Controls.Add(Me.ThirdGroupBox)
        Me.MainGroupBox.Controls.Add(Me.SecondComboBox)
        Me.MainGroupBox.Controls.Add(Me.ThirdComboBox)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel17)
        Me.MainGroupBox.Controls.Add(Me.UpperTabControl)
        Me.MainGroupBox.Controls.Add(Me.SecondCheckBox)
        Me.MainGroupBox.Controls.Add(Me.ThirdNumberBox)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel29)
        Me.MainGroupBox.Controls.Add(Me.FifthComboBox)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel30)
        Me.MainGroupBox.Controls.Add(Me.SixthComboBox)
        Me.MainGroupBox.Controls.Add(Me.SeventhComboBox)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel31)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel32)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel33)
        Me.MainGroupBox.Controls.Add(Me.FourthNumberBox)
        Me.MainGroupBox.Controls.Add(Me.DescriptionLabel)
        Me.MainGroupBox.Location = New System.Drawing.Point(10, 10)
        Me.MainGroupBox.Name = StringTable.Resolve(-1070168893)
        Me.MainGroupBox.Size = New System.Drawing.Size(795, 482)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = StringTable.Resolve(-1070126684)
        '
        'FifthCaptionLabel
        '
        Me.FifthCaptionLabel.AutoSize = True
        Me.FifthCaptionLabel.Location = New System.Drawing.Point(577, 133)
        Me.FifthCaptionLabel.Name = StringTable.Resolve(-1070119519)
        Me.FifthCaptionLabel.Size = New System.Drawing.Size(42, 13)
        Me.FifthCaptionLabel.TabIndex = 26
        Me.FifthCaptionLabel.Text = StringTable.Resolve(-1070119280)
        '
        'ThirdLink
        '
        Me.ThirdLink.AutoSize = True
        Me.ThirdLink.Location = New System.Drawing.Point(337, 22)
        Me.ThirdLink.Name = StringTable.Resolve(-1070105668)
        Me.ThirdLink.Size = New System.Drawing.Size(79, 13)
        Me.ThirdLink.TabIndex = 4
        Me.ThirdLink.TabStop = True
        Me.ThirdLink.Text = StringTable.Resolve(-1070165136)
        Me.ThirdLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ThirdDropDown
        '
        Me.ThirdDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.ThirdDropDown.DisplayMember = StringTable.Resolve(-1070154925)
        Me.ThirdDropDown.FormattingEnabled = True
        Me.ThirdDropDown.Location = New System.Drawing.Point(422, 18)
        Me.ThirdDropDown.LookupMember = StringTable.Resolve(-1070154925)
        Me.ThirdDropDown.MinSearchLength = 1
        Me.ThirdDropDown.Name = StringTable.Resolve(-1070105999)
        Me.ThirdDropDown.NotNull = True
        Me.ThirdDropDown.PrimaryKey = False
        Me.ThirdDropDown.SearchKey = True
        Me.ThirdDropDown.Size = New System.Drawing.Size(228, 21)
        Me.ThirdDropDown.TabIndex = 5
        Me.ThirdDropDown.TableName = StringTable.Resolve(-1070170057)
        Me.ThirdDropDown.Tag = StringTable.Resolve(-1070183537)
        Me.ThirdDropDown.ValueMember = StringTable.Resolve(-1070170979)
        '
        'FirstLink
        '
        Me.FirstLink.AutoSize = True
        Me.FirstLink.Location = New System.Drawing.Point(10, 75)
        Me.FirstLink.Name = StringTable.Resolve(-1070169668)
        Me.FirstLink.Size = New System.Drawing.Size(45, 13)
        Me.FirstLink.TabIndex = 10
        Me.FirstLink.TabStop = True
        Me.FirstLink.Text = StringTable.Resolve(-1070169683)
        Me.FirstLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SecondLink
        '
        Me.SecondLink.AutoSize = True
        Me.SecondLink.Location = New System.Drawing.Point(10, 50)
        Me.SecondLink.Name = StringTable.Resolve(-1070169637)
        Me.SecondLink.Size = New System.Drawing.Size(64, 13)
        Me.SecondLink.TabIndex = 6
        Me.SecondLink.TabStop = True
        Me.SecondLink.Text = StringTable.Resolve(-1070169652)
        Me.SecondLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SecondDropDown
        '
        Me.SecondDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.SecondDropDown.DisplayMember = StringTable.Resolve(-1070169602)
        Me.SecondDropDown.FormattingEnabled = True
        Me.SecondDropDown.Location = New System.Drawing.Point(80, 72)
        Me.SecondDropDown.LookupMember = StringTable.Resolve(-1070169602)
        Me.SecondDropDown.MinSearchLength = 1
        Me.SecondDropDown.Name = StringTable.Resolve(-1070105760)
        Me.SecondDropDown.NotNull = True
        Me.SecondDropDown.PrimaryKey = False
        Me.SecondDropDown.SearchKey = True
        Me.SecondDropDown.Size = New System.Drawing.Size(227, 21)
        Me.SecondDropDown.TabIndex = 11
        Me.SecondDropDown.TableName = StringTable.Resolve(-1070170081)
        Me.SecondDropDown.Tag = StringTable.Resolve(-1070183500)
        Me.SecondDropDown.ValueMember = StringTable.Resolve(-1070170979)
        '
        'DropDown
        '
        Me.DropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.DropDown.DisplayMember = StringTable.Resolve(-1070154925)
        Me.DropDown.FormattingEnabled = True
        Me.DropDown.Location = New System.Drawing.Point(80, 47)
        Me.DropDown.LookupMember = StringTable.Resolve(-1070154925)
        Me.DropDown.MinSearchLength = 1
        Me.DropDown.Name = StringTable.Resolve(-1070105778)
        Me.DropDown.NotNull = True
        Me.DropDown.PrimaryKey = False
        Me.DropDown.SearchKey = True
        Me.DropDown.Size = New System.Drawing.Size(227, 21)
        Me.DropDown.TabIndex = 7
        Me.DropDown.TableName = StringTable.Resolve(-1070170057)
        Me.DropDown.Tag = StringTable.Resolve(-1070183523)
        Me.DropDown.ValueMember = StringTable.Resolve(-1070170979)
        '
        'FirstComboBox
        '
        Me.FirstComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.FirstComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Location = New System.Drawing.Point(422, 45)
        Me.FirstComboBox.Name = StringTable.Resolve(-1070119281)
        Me.FirstComboBox.NotNull = True
        Me.FirstComboBox.PrimaryKey = False
        Me.FirstComboBox.SearchKey = False
        Me.FirstComboBox.Size = New System.Drawing.Size(228, 21)
        Me.FirstComboBox.TabIndex = 9
        Me.FirstComboBox.Tag = StringTable.Resolve(-1070183226)
        Me.FirstComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CaptionLabel13
        '
        Me.CaptionLabel13.AutoSize = True
        Me.CaptionLabel13.Location = New System.Drawing.Point(337, 50)
        Me.CaptionLabel13.Name = StringTable.Resolve(-1070169698)
        Me.CaptionLabel13.Size = New System.Drawing.Size(52, 13)
        Me.CaptionLabel13.TabIndex = 8
        Me.CaptionLabel13.Text = StringTable.Resolve(-1070169716)
        '
        'LowerTabControl
        '
        Me.LowerTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LowerTabControl.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.LowerTabControl.Controls.Add(Me.FourthTab)
        Me.LowerTabControl.Controls.Add(Me.FifthTab)
        Me.LowerTabControl.Controls.Add(Me.SixthTab)
        Me.LowerTabControl.Controls.Add(Me.ThirdTab)
        Me.LowerTabControl.Controls.Add(Me.FirstTab)
        Me.LowerTabControl.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LowerTabControl.ImageList = Me.Images
        Me.LowerTabControl.Location = New System.Drawing.Point(17, 290)
        Me.LowerTabControl.Name = StringTable.Resolve(-1070126652)
        Me.LowerTabControl.SelectedIndex = 0
        Me.LowerTabControl.Size = New System.Drawing.Size(764, 186)
        Me.LowerTabControl.TabIndex = 25
        '
        'FourthTab
        '
        Me.FourthTab.BackColor = System.Drawing.Color.Transparent
        Me.FourthTab.Controls.Add(Me.ThirdListView)
        Me.FourthTab.ImageIndex = 2
        Me.FourthTab.Location = New System.Drawing.Point(4, 26)
        Me.FourthTab.Name = StringTable.Resolve(-1070119127)
        Me.FourthTab.Padding = New System.Windows.Forms.Padding(3)
        Me.FourthTab.Size = New System.Drawing.Size(756, 156)
        Me.FourthTab.TabIndex = 0
        Me.FourthTab.Text = StringTable.Resolve(-1070165215)
        Me.FourthTab.UseVisualStyleBackColor = True
        '
        'ThirdListView
        '
        Me.ThirdListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThirdListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.ManualColumns
        Me.ThirdListView.FullRowSelect = True
        Me.ThirdListView.GridLines = True
        Me.ThirdListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ThirdListView.HideSelection = False
        Me.ThirdListView.Location = New System.Drawing.Point(6, 6)
        Me.ThirdListView.MultiSelect = False
        Me.ThirdListView.Name = StringTable.Resolve(-1070126602)
        Me.ThirdListView.Size = New System.Drawing.Size(744, 144)
        Me.ThirdListView.TabIndex = 0
        Me.ThirdListView.UseCompatibleStateImageBehavior = False
        Me.ThirdListView.View = System.Windows.Forms.View.Details
        '
        'FifthTab
        '
        Me.FifthTab.Controls.Add(Me.Explorer)
        Me.FifthTab.ImageIndex = 6
        Me.FifthTab.Location = New System.Drawing.Point(4, 26)
        Me.FifthTab.Name = StringTable.Resolve(-1070119082)
        Me.FifthTab.Size = New System.Drawing.Size(756, 156)
        Me.FifthTab.TabIndex = 2
        Me.FifthTab.Text = StringTable.Resolve(-1070165609)
        Me.FifthTab.UseVisualStyleBackColor = True
        '
        'Explorer
        '
        Me.Explorer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Explorer.DisplayMember = Nothing
        Me.Explorer.Location = New System.Drawing.Point(6, 11)
        Me.Explorer.Name = StringTable.Resolve(-1070126618)
        Me.Explorer.RootNodeDescription = StringTable.Resolve(-1070120843)
        Me.Explorer.Size = New System.Drawing.Size(734, 133)
        Me.Explorer.TabIndex = 0
        Me.Explorer.TreeViewDataSource = Nothing
        Me.Explorer.ValueMember = Nothing
        '
        'SixthTab
        '
        Me.SixthTab.Controls.Add(Me.FourthListView)
        Me.SixthTab.ImageIndex = 5
        Me.SixthTab.Location = New System.Drawing.Point(4, 26)
        Me.SixthTab.Name = StringTable.Resolve(-1070119052)
        Me.SixthTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SixthTab.Size = New System.Drawing.Size(756, 156)
        Me.SixthTab.TabIndex = 1
        Me.SixthTab.Text = StringTable.Resolve(-1070127092)
        Me.SixthTab.UseVisualStyleBackColor = True
        '
        'FourthListView
        '
        Me.FourthListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FourthListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.ManualColumns
        Me.FourthListView.GridLines = True
        Me.FourthListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.FourthListView.Location = New System.Drawing.Point(6, 6)
        Me.FourthListView.Name = StringTable.Resolve(-1070127064)
        Me.FourthListView.Size = New System.Drawing.Size(744, 144)
        Me.FourthListView.TabIndex = 4
        Me.FourthListView.UseCompatibleStateImageBehavior = False
        Me.FourthListView.View = System.Windows.Forms.View.Details
        '
        'ThirdTab
        '
        Me.ThirdTab.Controls.Add(Me.SecondListView)
        Me.ThirdTab.ImageIndex = 7
        Me.ThirdTab.Location = New System.Drawing.Point(4, 26)
        Me.ThirdTab.Name = StringTable.Resolve(-1070127016)
        Me.ThirdTab.Size = New System.Drawing.Size(756, 156)
        Me.ThirdTab.TabIndex = 4
        Me.ThirdTab.Text = StringTable.Resolve(-1070127017)
        Me.ThirdTab.UseVisualStyleBackColor = True
        '
        'SecondListView
        '
        Me.SecondListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.ManualColumns
        Me.SecondListView.FullRowSelect = True
        Me.SecondListView.GridLines = True
        Me.SecondListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.SecondListView.HideSelection = False
        Me.SecondListView.Location = New System.Drawing.Point(6, 6)
        Me.SecondListView.MultiSelect = False
        Me.SecondListView.Name = StringTable.Resolve(-1070127035)
        Me.SecondListView.Size = New System.Drawing.Size(744, 144)
        Me.SecondListView.TabIndex = 2
        Me.SecondListView.UseCompatibleStateImageBehavior = False
        Me.SecondListView.View = System.Windows.Forms.View.Details
        '
        'FirstTab
        '
        Me.FirstTab.Controls.Add(Me.FirstListView)
        Me.FirstTab.ImageIndex = 8
        Me.FirstTab.Location = New System.Drawing.Point(4, 26)
        Me.FirstTab.Name = StringTable.Resolve(-1070119036)
        Me.FirstTab.Size = New System.Drawing.Size(756, 156)
        Me.FirstTab.TabIndex = 3
        Me.FirstTab.Text = StringTable.Resolve(-1070126987)
        Me.FirstTab.UseVisualStyleBackColor = True
        '
        'FirstListView
        '
        Me.FirstListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FirstListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.ManualColumns
        Me.FirstListView.FullRowSelect = True
        Me.FirstListView.GridLines = True
        Me.FirstListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.FirstListView.HideSelection = False
        Me.FirstListView.Location = New System.Drawing.Point(6, 6)
        Me.FirstListView.MultiSelect = False
        Me.FirstListView.Name = StringTable.Resolve(-1070126951)
        Me.FirstListView.Size = New System.Drawing.Size(744, 144)
        Me.FirstListView.TabIndex = 1
        Me.FirstListView.UseCompatibleStateImageBehavior = False
        Me.FirstListView.View = System.Windows.Forms.View.Details
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070118958)), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, StringTable.Resolve(-1070126967))
        Me.Images.Images.SetKeyName(1, StringTable.Resolve(-1070119421))
        Me.Images.Images.SetKeyName(2, StringTable.Resolve(-1070118943))
        Me.Images.Images.SetKeyName(3, StringTable.Resolve(-1070126920))
        Me.Images.Images.SetKeyName(4, StringTable.Resolve(-1070126934))
        Me.Images.Images.SetKeyName(5, StringTable.Resolve(-1070119383))
        Me.Images.Images.SetKeyName(6, StringTable.Resolve(-1070126882))
        Me.Images.Images.SetKeyName(7, StringTable.Resolve(-1070119346))
        Me.Images.Images.SetKeyName(8, StringTable.Resolve(-1070126912))
        '
        'ThirdGroupBox
        '
        Me.ThirdGroupBox.Controls.Add(Me.SecondDateBox)
        Me.ThirdGroupBox.Controls.Add(Me.CaptionLabel14)
        Me.ThirdGroupBox.Controls.Add(Me.ThirdDateBox)
        Me.ThirdGroupBox.Controls.Add(Me.FourthDateBox)
        Me.ThirdGroupBox.Controls.Add(Me.CaptionLabel15)
        Me.ThirdGroupBox.Controls.Add(Me.CaptionLabel16)
        Me.ThirdGroupBox.Location = New System.Drawing.Point(656, 12)
        Me.ThirdGroupBox.Name = StringTable.Resolve(-1070126861)
        Me.ThirdGroupBox.Size = New System.Drawing.Size(121, 150)
        Me.ThirdGroupBox.TabIndex = 23
        Me.ThirdGroupBox.TabStop = False
        Me.ThirdGroupBox.Text = StringTable.Resolve(-1070126877)
        '
        'SecondDateBox
        '
        Me.SecondDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.SecondDateBox.DateValue = ""
        Me.SecondDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SecondDateBox.Location = New System.Drawing.Point(9, 35)
        Me.SecondDateBox.Name = StringTable.Resolve(-1070169790)
        Me.SecondDateBox.NotNull = True
        Me.SecondDateBox.NumericValue = ""
        Me.SecondDateBox.PrimaryKey = False
        Me.SecondDateBox.SearchKey = False
        Me.SecondDateBox.Size = New System.Drawing.Size(100, 20)
        Me.SecondDateBox.TabIndex = 1
        Me.SecondDateBox.Tag = StringTable.Resolve(-1070183457)
        Me.SecondDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel14
        '
        Me.CaptionLabel14.AutoSize = True
        Me.CaptionLabel14.Location = New System.Drawing.Point(6, 20)
        Me.CaptionLabel14.Name = StringTable.Resolve(-1070168305)
        Me.CaptionLabel14.Size = New System.Drawing.Size(51, 13)
        Me.CaptionLabel14.TabIndex = 0
        Me.CaptionLabel14.Text = StringTable.Resolve(-1070126314)
        '
        'ThirdDateBox
        '
        Me.ThirdDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.ThirdDateBox.DateValue = ""
        Me.ThirdDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ThirdDateBox.Location = New System.Drawing.Point(9, 77)
        Me.ThirdDateBox.Name = StringTable.Resolve(-1070169837)
        Me.ThirdDateBox.NotNull = True
        Me.ThirdDateBox.NumericValue = ""
        Me.ThirdDateBox.PrimaryKey = False
        Me.ThirdDateBox.SearchKey = False
        Me.ThirdDateBox.Size = New System.Drawing.Size(100, 20)
        Me.ThirdDateBox.TabIndex = 3
        Me.ThirdDateBox.Tag = StringTable.Resolve(-1070183484)
        Me.ThirdDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'FourthDateBox
        '
        Me.FourthDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.FourthDateBox.DateValue = ""
        Me.FourthDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.FourthDateBox.Location = New System.Drawing.Point(9, 120)
        Me.FourthDateBox.Name = StringTable.Resolve(-1070168356)
        Me.FourthDateBox.NotNull = True
        Me.FourthDateBox.NumericValue = ""
        Me.FourthDateBox.PrimaryKey = False
        Me.FourthDateBox.SearchKey = False
        Me.FourthDateBox.Size = New System.Drawing.Size(100, 20)
        Me.FourthDateBox.TabIndex = 5
        Me.FourthDateBox.Tag = StringTable.Resolve(-1070183446)
        Me.FourthDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel15
        '
        Me.CaptionLabel15.AutoSize = True
        Me.CaptionLabel15.Location = New System.Drawing.Point(6, 62)
        Me.CaptionLabel15.Name = StringTable.Resolve(-1070168448)
        Me.CaptionLabel15.Size = New System.Drawing.Size(63, 13)
        Me.CaptionLabel15.TabIndex = 2
        Me.CaptionLabel15.Text = StringTable.Resolve(-1070126330)
        '
        'CaptionLabel16
        '
        Me.CaptionLabel16.AutoSize = True
        Me.CaptionLabel16.Location = New System.Drawing.Point(6, 105)
        Me.CaptionLabel16.Name = StringTable.Resolve(-1070168515)
        Me.CaptionLabel16.Size = New System.Drawing.Size(55, 13)
        Me.CaptionLabel16.TabIndex = 4
        Me.CaptionLabel16.Text = StringTable.Resolve(-1070126281)
        '
        'SecondComboBox
        '
        Me.SecondComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.SecondComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Location = New System.Drawing.Point(422, 75)
        Me.SecondComboBox.Name = StringTable.Resolve(-1070106380)
        Me.SecondComboBox.NotNull = True
        Me.SecondComboBox.PrimaryKey = False
        Me.SecondComboBox.SearchKey = False
        Me.SecondComboBox.Size = New System.Drawing.Size(228, 21)
        Me.SecondComboBox.TabIndex = 13
        Me.SecondComboBox.Tag = StringTable.Resolve(-1070183178)
        Me.SecondComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ThirdComboBox
        '
        Me.ThirdComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.ThirdComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdComboBox.FormattingEnabled = True
        Me.ThirdComboBox.Location = New System.Drawing.Point(422, 102)
        Me.ThirdComboBox.Name = StringTable.Resolve(-1070126298)
        Me.ThirdComboBox.NotNull = True
        Me.ThirdComboBox.PrimaryKey = False
        Me.ThirdComboBox.SearchKey = False
        Me.ThirdComboBox.Size = New System.Drawing.Size(228, 21)
        Me.ThirdComboBox.TabIndex = 17
        Me.ThirdComboBox.Tag = StringTable.Resolve(-1070183325)
        Me.ThirdComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CaptionLabel17
        '
        Me.CaptionLabel17.AutoSize = True
        Me.CaptionLabel17.Location = New System.Drawing.Point(337, 105)
        Me.CaptionLabel17.Name = StringTable.Resolve(-1070106031)
        Me.CaptionLabel17.Size = New System.Drawing.Size(76, 13)
        Me.CaptionLabel17.TabIndex = 16
        Me.CaptionLabel17.Text = StringTable.Resolve(-1070126264)
        '
        'UpperTabControl
        '
        Me.UpperTabControl.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.UpperTabControl.Controls.Add(Me.SeventhTab)
        Me.UpperTabControl.Controls.Add(Me.SecondTab)
        Me.UpperTabControl.Controls.Add(Me.EighthTab)
        Me.UpperTabControl.Controls.Add(Me.NinthTab)
        Me.UpperTabControl.ImageList = Me.Images
        Me.UpperTabControl.Location = New System.Drawing.Point(13, 165)
        Me.UpperTabControl.Name = StringTable.Resolve(-1070126212)
        Me.UpperTabControl.SelectedIndex = 0
        Me.UpperTabControl.Size = New System.Drawing.Size(764, 115)
        Me.UpperTabControl.TabIndex = 24
        '
        'SeventhTab
        '
        Me.SeventhTab.Controls.Add(Me.FourthGroupBox)
        Me.SeventhTab.Controls.Add(Me.FifthGroupBox)
        Me.SeventhTab.Controls.Add(Me.SixthGroupBox)
        Me.SeventhTab.Controls.Add(Me.SeventhGroupBox)
        Me.SeventhTab.ImageIndex = 0
        Me.SeventhTab.Location = New System.Drawing.Point(4, 26)
        Me.SeventhTab.Name = StringTable.Resolve(-1070109029)
        Me.SeventhTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SeventhTab.Size = New System.Drawing.Size(756, 85)
        Me.SeventhTab.TabIndex = 0
        Me.SeventhTab.Text = StringTable.Resolve(-1070126217)
        Me.SeventhTab.UseVisualStyleBackColor = True
        '
        'FourthGroupBox
        '
        Me.FourthGroupBox.Controls.Add(Me.SecondTextBox)
        Me.FourthGroupBox.Controls.Add(Me.CaptionLabel18)
        Me.FourthGroupBox.Controls.Add(Me.FifthDateBox)
        Me.FourthGroupBox.Controls.Add(Me.CaptionLabel19)
        Me.FourthGroupBox.Location = New System.Drawing.Point(550, 6)
        Me.FourthGroupBox.Name = StringTable.Resolve(-1070126184)
        Me.FourthGroupBox.Size = New System.Drawing.Size(160, 71)
        Me.FourthGroupBox.TabIndex = 3
        Me.FourthGroupBox.TabStop = False
        Me.FourthGroupBox.Text = StringTable.Resolve(-1070126200)
        '
        'SecondTextBox
        '
        Me.SecondTextBox.Location = New System.Drawing.Point(57, 22)
        Me.SecondTextBox.Name = StringTable.Resolve(-1070106013)
        Me.SecondTextBox.NotNull = False
        Me.SecondTextBox.PrimaryKey = False
        Me.SecondTextBox.SearchKey = True
        Me.SecondTextBox.Size = New System.Drawing.Size(87, 20)
        Me.SecondTextBox.TabIndex = 1
        Me.SecondTextBox.Table = Nothing
        Me.SecondTextBox.Tag = StringTable.Resolve(-1070126149)
        '
        'CaptionLabel18
        '
        Me.CaptionLabel18.AutoSize = True
        Me.CaptionLabel18.Location = New System.Drawing.Point(9, 49)
        Me.CaptionLabel18.Name = StringTable.Resolve(-1070119593)
        Me.CaptionLabel18.Size = New System.Drawing.Size(30, 13)
        Me.CaptionLabel18.TabIndex = 2
        Me.CaptionLabel18.Text = StringTable.Resolve(-1070168427)
        '
        'FifthDateBox
        '
        Me.FifthDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.FifthDateBox.DateValue = ""
        Me.FifthDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.FifthDateBox.Location = New System.Drawing.Point(57, 45)
        Me.FifthDateBox.Name = StringTable.Resolve(-1070126176)
        Me.FifthDateBox.NotNull = False
        Me.FifthDateBox.NumericValue = ""
        Me.FifthDateBox.PrimaryKey = False
        Me.FifthDateBox.SearchKey = False
        Me.FifthDateBox.Size = New System.Drawing.Size(87, 20)
        Me.FifthDateBox.TabIndex = 3
        Me.FifthDateBox.Tag = StringTable.Resolve(-1070126113)
        Me.FifthDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel19
        '
        Me.CaptionLabel19.AutoSize = True
        Me.CaptionLabel19.Location = New System.Drawing.Point(9, 22)
        Me.CaptionLabel19.Name = StringTable.Resolve(-1070119677)
        Me.CaptionLabel19.Size = New System.Drawing.Size(18, 13)
        Me.CaptionLabel19.TabIndex = 0
        Me.CaptionLabel19.Text = StringTable.Resolve(-1070126139)
        '
        'FifthGroupBox
        '
        Me.FifthGroupBox.Controls.Add(Me.ThirdTextBox)
        Me.FifthGroupBox.Controls.Add(Me.CaptionLabel20)
        Me.FifthGroupBox.Controls.Add(Me.SixthDateBox)
        Me.FifthGroupBox.Controls.Add(Me.CaptionLabel21)
        Me.FifthGroupBox.Location = New System.Drawing.Point(370, 6)
        Me.FifthGroupBox.Name = StringTable.Resolve(-1070126082)
        Me.FifthGroupBox.Size = New System.Drawing.Size(160, 71)
        Me.FifthGroupBox.TabIndex = 2
        Me.FifthGroupBox.TabStop = False
        Me.FifthGroupBox.Text = StringTable.Resolve(-1070126098)
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.Location = New System.Drawing.Point(56, 19)
        Me.ThirdTextBox.Name = StringTable.Resolve(-1070120679)
        Me.ThirdTextBox.NotNull = False
        Me.ThirdTextBox.PrimaryKey = False
        Me.ThirdTextBox.SearchKey = True
        Me.ThirdTextBox.Size = New System.Drawing.Size(87, 20)
        Me.ThirdTextBox.TabIndex = 1
        Me.ThirdTextBox.Table = Nothing
        Me.ThirdTextBox.Tag = StringTable.Resolve(-1070168489)
        '
        'CaptionLabel20
        '
        Me.CaptionLabel20.AutoSize = True
        Me.CaptionLabel20.Location = New System.Drawing.Point(5, 49)
        Me.CaptionLabel20.Name = StringTable.Resolve(-1070126567)
        Me.CaptionLabel20.Size = New System.Drawing.Size(30, 13)
        Me.CaptionLabel20.TabIndex = 2
        Me.CaptionLabel20.Text = StringTable.Resolve(-1070168427)
        '
        'SixthDateBox
        '
        Me.SixthDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.SixthDateBox.DateValue = ""
        Me.SixthDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SixthDateBox.Location = New System.Drawing.Point(56, 45)
        Me.SixthDateBox.Name = StringTable.Resolve(-1070126569)
        Me.SixthDateBox.NotNull = False
        Me.SixthDateBox.NumericValue = ""
        Me.SixthDateBox.PrimaryKey = False
        Me.SixthDateBox.SearchKey = False
        Me.SixthDateBox.Size = New System.Drawing.Size(87, 20)
        Me.SixthDateBox.TabIndex = 3
        Me.SixthDateBox.Tag = StringTable.Resolve(-1070168404)
        Me.SixthDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel21
        '
        Me.CaptionLabel21.AutoSize = True
        Me.CaptionLabel21.Location = New System.Drawing.Point(5, 22)
        Me.CaptionLabel21.Name = StringTable.Resolve(-1070105918)
        Me.CaptionLabel21.Size = New System.Drawing.Size(18, 13)
        Me.CaptionLabel21.TabIndex = 0
        Me.CaptionLabel21.Text = StringTable.Resolve(-1070126139)
        '
        'SixthGroupBox
        '
        Me.SixthGroupBox.Controls.Add(Me.FourthTextBox)
        Me.SixthGroupBox.Controls.Add(Me.SeventhDateBox)
        Me.SixthGroupBox.Controls.Add(Me.CaptionLabel22)
        Me.SixthGroupBox.Controls.Add(Me.CaptionLabel23)
        Me.SixthGroupBox.Location = New System.Drawing.Point(190, 6)
        Me.SixthGroupBox.Name = StringTable.Resolve(-1070126586)
        Me.SixthGroupBox.Size = New System.Drawing.Size(160, 71)
        Me.SixthGroupBox.TabIndex = 1
        Me.SixthGroupBox.TabStop = False
        Me.SixthGroupBox.Text = StringTable.Resolve(-1070126538)
        '
        'FourthTextBox
        '
        Me.FourthTextBox.Location = New System.Drawing.Point(58, 19)
        Me.FourthTextBox.Name = StringTable.Resolve(-1070119835)
        Me.FourthTextBox.NotNull = False
        Me.FourthTextBox.PrimaryKey = False
        Me.FourthTextBox.SearchKey = True
        Me.FourthTextBox.Size = New System.Drawing.Size(87, 20)
        Me.FourthTextBox.TabIndex = 1
        Me.FourthTextBox.Table = Nothing
        Me.FourthTextBox.Tag = StringTable.Resolve(-1070126502)
        '
        'SeventhDateBox
        '
        Me.SeventhDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.SeventhDateBox.DateValue = ""
        Me.SeventhDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SeventhDateBox.Location = New System.Drawing.Point(58, 45)
        Me.SeventhDateBox.Name = StringTable.Resolve(-1070113630)
        Me.SeventhDateBox.NotNull = False
        Me.SeventhDateBox.NumericValue = ""
        Me.SeventhDateBox.PrimaryKey = False
        Me.SeventhDateBox.SearchKey = False
        Me.SeventhDateBox.Size = New System.Drawing.Size(87, 20)
        Me.SeventhDateBox.TabIndex = 3
        Me.SeventhDateBox.Tag = StringTable.Resolve(-1070183870)
        Me.SeventhDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel22
        '
        Me.CaptionLabel22.AutoSize = True
        Me.CaptionLabel22.Location = New System.Drawing.Point(5, 22)
        Me.CaptionLabel22.Name = StringTable.Resolve(-1070105982)
        Me.CaptionLabel22.Size = New System.Drawing.Size(18, 13)
        Me.CaptionLabel22.TabIndex = 0
        Me.CaptionLabel22.Text = StringTable.Resolve(-1070126139)
        '
        'CaptionLabel23
        '
        Me.CaptionLabel23.AutoSize = True
        Me.CaptionLabel23.Location = New System.Drawing.Point(5, 49)
        Me.CaptionLabel23.Name = StringTable.Resolve(-1070119142)
        Me.CaptionLabel23.Size = New System.Drawing.Size(30, 13)
        Me.CaptionLabel23.TabIndex = 2
        Me.CaptionLabel23.Text = StringTable.Resolve(-1070168427)
        '
        'SeventhGroupBox
        '
        Me.SeventhGroupBox.Controls.Add(Me.FirstTextBox)
        Me.SeventhGroupBox.Controls.Add(Me.EighthDateBox)
        Me.SeventhGroupBox.Controls.Add(Me.CaptionLabel24)
        Me.SeventhGroupBox.Controls.Add(Me.CaptionLabel25)
        Me.SeventhGroupBox.Location = New System.Drawing.Point(10, 6)
        Me.SeventhGroupBox.Name = StringTable.Resolve(-1070168106)
        Me.SeventhGroupBox.Size = New System.Drawing.Size(160, 71)
        Me.SeventhGroupBox.TabIndex = 0
        Me.SeventhGroupBox.TabStop = False
        Me.SeventhGroupBox.Text = StringTable.Resolve(-1070126513)
        '
        'FirstTextBox
        '
        Me.FirstTextBox.Location = New System.Drawing.Point(58, 19)
        Me.FirstTextBox.Name = StringTable.Resolve(-1070120488)
        Me.FirstTextBox.NotNull = False
        Me.FirstTextBox.PrimaryKey = False
        Me.FirstTextBox.SearchKey = True
        Me.FirstTextBox.Size = New System.Drawing.Size(87, 20)
        Me.FirstTextBox.TabIndex = 1
        Me.FirstTextBox.Table = Nothing
        Me.FirstTextBox.Tag = StringTable.Resolve(-1070183934)
        '
        'EighthDateBox
        '
        Me.EighthDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.EighthDateBox.DateValue = ""
        Me.EighthDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EighthDateBox.Location = New System.Drawing.Point(58, 45)
        Me.EighthDateBox.Name = StringTable.Resolve(-1070168387)
        Me.EighthDateBox.NotNull = False
        Me.EighthDateBox.NumericValue = ""
        Me.EighthDateBox.PrimaryKey = False
        Me.EighthDateBox.SearchKey = False
        Me.EighthDateBox.Size = New System.Drawing.Size(87, 20)
        Me.EighthDateBox.TabIndex = 3
        Me.EighthDateBox.Tag = StringTable.Resolve(-1070183883)
        Me.EighthDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel24
        '
        Me.CaptionLabel24.AutoSize = True
        Me.CaptionLabel24.Location = New System.Drawing.Point(6, 22)
        Me.CaptionLabel24.Name = StringTable.Resolve(-1070169816)
        Me.CaptionLabel24.Size = New System.Drawing.Size(18, 13)
        Me.CaptionLabel24.TabIndex = 0
        Me.CaptionLabel24.Text = StringTable.Resolve(-1070126139)
        '
        'CaptionLabel25
        '
        Me.CaptionLabel25.AutoSize = True
        Me.CaptionLabel25.Location = New System.Drawing.Point(6, 49)
        Me.CaptionLabel25.Name = StringTable.Resolve(-1070169772)
        Me.CaptionLabel25.Size = New System.Drawing.Size(30, 13)
        Me.CaptionLabel25.TabIndex = 2
        Me.CaptionLabel25.Text = StringTable.Resolve(-1070168427)
        '
        'SecondTab
        '
        Me.SecondTab.Controls.Add(Me.SecondGroupBox)
        Me.SecondTab.Controls.Add(Me.FirstGroupBox)
        Me.SecondTab.ImageIndex = 7
        Me.SecondTab.Location = New System.Drawing.Point(4, 26)
        Me.SecondTab.Name = StringTable.Resolve(-1070119160)
        Me.SecondTab.Size = New System.Drawing.Size(756, 85)
        Me.SecondTab.TabIndex = 5
        Me.SecondTab.Text = StringTable.Resolve(-1070126485)
        Me.SecondTab.UseVisualStyleBackColor = True
        '
        'SecondGroupBox
        '
        Me.SecondGroupBox.Controls.Add(Me.EleventhCaptionLabel)
        Me.SecondGroupBox.Controls.Add(Me.TwelfthCaptionLabel)
        Me.SecondGroupBox.Controls.Add(Me.NinthCaptionLabel)
        Me.SecondGroupBox.Controls.Add(Me.TenthCaptionLabel)
        Me.SecondGroupBox.Controls.Add(Me.SeventhCaptionLabel)
        Me.SecondGroupBox.Controls.Add(Me.EighthCaptionLabel)
        Me.SecondGroupBox.Controls.Add(Me.OptionCheckBox)
        Me.SecondGroupBox.Controls.Add(Me.SixthCaptionLabel)
        Me.SecondGroupBox.Location = New System.Drawing.Point(4, 6)
        Me.SecondGroupBox.Name = StringTable.Resolve(-1070126437)
        Me.SecondGroupBox.Size = New System.Drawing.Size(325, 71)
        Me.SecondGroupBox.TabIndex = 1
        Me.SecondGroupBox.TabStop = False
        Me.SecondGroupBox.Text = StringTable.Resolve(-1070126453)
        '
        'EleventhCaptionLabel
        '
        Me.EleventhCaptionLabel.BackColor = System.Drawing.Color.Bisque
        Me.EleventhCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EleventhCaptionLabel.ForeColor = System.Drawing.Color.Black
        Me.EleventhCaptionLabel.Location = New System.Drawing.Point(240, 46)
        Me.EleventhCaptionLabel.Name = StringTable.Resolve(-1070126416)
        Me.EleventhCaptionLabel.Size = New System.Drawing.Size(70, 18)
        Me.EleventhCaptionLabel.TabIndex = 8
        Me.EleventhCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TwelfthCaptionLabel
        '
        Me.TwelfthCaptionLabel.AutoSize = True
        Me.TwelfthCaptionLabel.Location = New System.Drawing.Point(170, 49)
        Me.TwelfthCaptionLabel.Name = StringTable.Resolve(-1070126417)
        Me.TwelfthCaptionLabel.Size = New System.Drawing.Size(24, 13)
        Me.TwelfthCaptionLabel.TabIndex = 7
        Me.TwelfthCaptionLabel.Text = StringTable.Resolve(-1070126371)
        '
        'NinthCaptionLabel
        '
        Me.NinthCaptionLabel.BackColor = System.Drawing.Color.Bisque
        Me.NinthCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NinthCaptionLabel.ForeColor = System.Drawing.Color.Black
        Me.NinthCaptionLabel.Location = New System.Drawing.Point(90, 46)
        Me.NinthCaptionLabel.Name = StringTable.Resolve(-1070126377)
        Me.NinthCaptionLabel.Size = New System.Drawing.Size(70, 18)
        Me.NinthCaptionLabel.TabIndex = 6
        Me.NinthCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TenthCaptionLabel
        '
        Me.TenthCaptionLabel.AutoSize = True
        Me.TenthCaptionLabel.Location = New System.Drawing.Point(6, 49)
        Me.TenthCaptionLabel.Name = StringTable.Resolve(-1070126342)
        Me.TenthCaptionLabel.Size = New System.Drawing.Size(54, 13)
        Me.TenthCaptionLabel.TabIndex = 5
        Me.TenthCaptionLabel.Text = StringTable.Resolve(-1070126360)
        '
        'SeventhCaptionLabel
        '
        Me.SeventhCaptionLabel.BackColor = System.Drawing.Color.Bisque
        Me.SeventhCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SeventhCaptionLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhCaptionLabel.ForeColor = System.Drawing.Color.Black
        Me.SeventhCaptionLabel.Location = New System.Drawing.Point(240, 20)
        Me.SeventhCaptionLabel.Name = StringTable.Resolve(-1070128242)
        Me.SeventhCaptionLabel.Size = New System.Drawing.Size(70, 18)
        Me.SeventhCaptionLabel.TabIndex = 4
        Me.SeventhCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EighthCaptionLabel
        '
        Me.EighthCaptionLabel.AutoSize = True
        Me.EighthCaptionLabel.Location = New System.Drawing.Point(170, 22)
        Me.EighthCaptionLabel.Name = StringTable.Resolve(-1070105837)
        Me.EighthCaptionLabel.Size = New System.Drawing.Size(37, 13)
        Me.EighthCaptionLabel.TabIndex = 3
        Me.EighthCaptionLabel.Text = StringTable.Resolve(-1070128193)
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.AutoSize = True
        Me.OptionCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptionCheckBox.Location = New System.Drawing.Point(90, 21)
        Me.OptionCheckBox.Name = StringTable.Resolve(-1070119328)
        Me.OptionCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.OptionCheckBox.TabIndex = 2
        Me.OptionCheckBox.Tag = StringTable.Resolve(-1070123751)
        Me.OptionCheckBox.UseVisualStyleBackColor = True
        '
        'SixthCaptionLabel
        '
        Me.SixthCaptionLabel.AutoSize = True
        Me.SixthCaptionLabel.Location = New System.Drawing.Point(6, 22)
        Me.SixthCaptionLabel.Name = StringTable.Resolve(-1070106084)
        Me.SixthCaptionLabel.Size = New System.Drawing.Size(55, 13)
        Me.SixthCaptionLabel.TabIndex = 1
        Me.SixthCaptionLabel.Text = StringTable.Resolve(-1070123767)
        '
        'FirstGroupBox
        '
        Me.FirstGroupBox.Controls.Add(Me.FourthCaptionLabel)
        Me.FirstGroupBox.Controls.Add(Me.SecondNumberBox)
        Me.FirstGroupBox.Controls.Add(Me.FifthTextBox)
        Me.FirstGroupBox.Controls.Add(Me.FirstCaptionLabel)
        Me.FirstGroupBox.Controls.Add(Me.DateBox)
        Me.FirstGroupBox.Controls.Add(Me.SecondCaptionLabel)
        Me.FirstGroupBox.Controls.Add(Me.FirstNumberBox)
        Me.FirstGroupBox.Controls.Add(Me.ThirdCaptionLabel)
        Me.FirstGroupBox.Location = New System.Drawing.Point(335, 6)
        Me.FirstGroupBox.Name = StringTable.Resolve(-1070123719)
        Me.FirstGroupBox.Size = New System.Drawing.Size(413, 71)
        Me.FirstGroupBox.TabIndex = 0
        Me.FirstGroupBox.TabStop = False
        Me.FirstGroupBox.Text = StringTable.Resolve(-1070123735)
        '
        'FourthCaptionLabel
        '
        Me.FourthCaptionLabel.AutoSize = True
        Me.FourthCaptionLabel.Location = New System.Drawing.Point(165, 49)
        Me.FourthCaptionLabel.Name = StringTable.Resolve(-1070123682)
        Me.FourthCaptionLabel.Size = New System.Drawing.Size(30, 13)
        Me.FourthCaptionLabel.TabIndex = 7
        Me.FourthCaptionLabel.Text = StringTable.Resolve(-1070168260)
        '
        'SecondNumberBox
        '
        Me.SecondNumberBox.AllowNegative = False
        Me.SecondNumberBox.AutoIncrement = False
        Me.SecondNumberBox.DecimalLength = 0
        Me.SecondNumberBox.FormatThousand = False
        Me.SecondNumberBox.IntegerLength = 0
        Me.SecondNumberBox.Location = New System.Drawing.Point(230, 19)
        Me.SecondNumberBox.Multiline = True
        Me.SecondNumberBox.Name = StringTable.Resolve(-1070123700)
        Me.SecondNumberBox.NotNull = False
        Me.SecondNumberBox.Number = 0
        Me.SecondNumberBox.PrimaryKey = False
        Me.SecondNumberBox.SearchKey = False
        Me.SecondNumberBox.Size = New System.Drawing.Size(70, 20)
        Me.SecondNumberBox.TabIndex = 6
        Me.SecondNumberBox.Table = Nothing
        Me.SecondNumberBox.Tag = StringTable.Resolve(-1070183807)
        Me.SecondNumberBox.Text = StringTable.Resolve(-1070177876)
        Me.SecondNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SecondNumberBox.Value = StringTable.Resolve(-1070177876)
        '
        'FifthTextBox
        '
        Me.FifthTextBox.Location = New System.Drawing.Point(230, 45)
        Me.FifthTextBox.Name = StringTable.Resolve(-1070120645)
        Me.FifthTextBox.NotNull = False
        Me.FifthTextBox.PrimaryKey = False
        Me.FifthTextBox.SearchKey = True
        Me.FifthTextBox.Size = New System.Drawing.Size(170, 20)
        Me.FifthTextBox.TabIndex = 8
        Me.FifthTextBox.Table = Nothing
        Me.FifthTextBox.Tag = StringTable.Resolve(-1070123651)
        '
        'FirstCaptionLabel
        '
        Me.FirstCaptionLabel.AutoSize = True
        Me.FirstCaptionLabel.Location = New System.Drawing.Point(165, 22)
        Me.FirstCaptionLabel.Name = StringTable.Resolve(-1070168234)
        Me.FirstCaptionLabel.Size = New System.Drawing.Size(42, 13)
        Me.FirstCaptionLabel.TabIndex = 5
        Me.FirstCaptionLabel.Text = StringTable.Resolve(-1070123678)
        '
        'DateBox
        '
        Me.DateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox.DateValue = ""
        Me.DateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox.Location = New System.Drawing.Point(58, 45)
        Me.DateBox.Name = StringTable.Resolve(-1070123632)
        Me.DateBox.NotNull = False
        Me.DateBox.NumericValue = ""
        Me.DateBox.PrimaryKey = False
        Me.DateBox.SearchKey = False
        Me.DateBox.Size = New System.Drawing.Size(100, 20)
        Me.DateBox.TabIndex = 4
        Me.DateBox.Tag = StringTable.Resolve(-1070183780)
        Me.DateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'SecondCaptionLabel
        '
        Me.SecondCaptionLabel.AutoSize = True
        Me.SecondCaptionLabel.Location = New System.Drawing.Point(6, 49)
        Me.SecondCaptionLabel.Name = StringTable.Resolve(-1070168149)
        Me.SecondCaptionLabel.Size = New System.Drawing.Size(30, 13)
        Me.SecondCaptionLabel.TabIndex = 3
        Me.SecondCaptionLabel.Text = StringTable.Resolve(-1070168427)
        '
        'FirstNumberBox
        '
        Me.FirstNumberBox.AllowNegative = False
        Me.FirstNumberBox.AutoIncrement = False
        Me.FirstNumberBox.DecimalLength = 0
        Me.FirstNumberBox.FormatThousand = False
        Me.FirstNumberBox.IntegerLength = 0
        Me.FirstNumberBox.Location = New System.Drawing.Point(58, 19)
        Me.FirstNumberBox.Multiline = True
        Me.FirstNumberBox.Name = StringTable.Resolve(-1070123633)
        Me.FirstNumberBox.NotNull = False
        Me.FirstNumberBox.Number = 0
        Me.FirstNumberBox.PrimaryKey = False
        Me.FirstNumberBox.SearchKey = False
        Me.FirstNumberBox.Size = New System.Drawing.Size(50, 20)
        Me.FirstNumberBox.TabIndex = 2
        Me.FirstNumberBox.Table = Nothing
        Me.FirstNumberBox.Tag = StringTable.Resolve(-1070183832)
        Me.FirstNumberBox.Text = StringTable.Resolve(-1070177876)
        Me.FirstNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FirstNumberBox.Value = StringTable.Resolve(-1070177876)
        '
        'ThirdCaptionLabel
        '
        Me.ThirdCaptionLabel.AutoSize = True
        Me.ThirdCaptionLabel.Location = New System.Drawing.Point(6, 22)
        Me.ThirdCaptionLabel.Name = StringTable.Resolve(-1070170037)
        Me.ThirdCaptionLabel.Size = New System.Drawing.Size(44, 13)
        Me.ThirdCaptionLabel.TabIndex = 1
        Me.ThirdCaptionLabel.Text = StringTable.Resolve(-1070164236)
        '
        'EighthTab
        '
        Me.EighthTab.Controls.Add(Me.EighthGroupBox)
        Me.EighthTab.ImageIndex = 1
        Me.EighthTab.Location = New System.Drawing.Point(4, 26)
        Me.EighthTab.Name = StringTable.Resolve(-1070108987)
        Me.EighthTab.Size = New System.Drawing.Size(756, 85)
        Me.EighthTab.TabIndex = 3
        Me.EighthTab.Text = StringTable.Resolve(-1070168260)
        Me.EighthTab.UseVisualStyleBackColor = True
        '
        'EighthGroupBox
        '
        Me.EighthGroupBox.Controls.Add(Me.NinthDateBox)
        Me.EighthGroupBox.Controls.Add(Me.CaptionLabel26)
        Me.EighthGroupBox.Controls.Add(Me.CaptionLabel27)
        Me.EighthGroupBox.Controls.Add(Me.DescriptionTextBox)
        Me.EighthGroupBox.Location = New System.Drawing.Point(10, 6)
        Me.EighthGroupBox.Name = StringTable.Resolve(-1070123600)
        Me.EighthGroupBox.Size = New System.Drawing.Size(734, 71)
        Me.EighthGroupBox.TabIndex = 54
        Me.EighthGroupBox.TabStop = False
        '
        'NinthDateBox
        '
        Me.NinthDateBox.CustomFormat = StringTable.Resolve(-1070173066)
        Me.NinthDateBox.DateValue = ""
        Me.NinthDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.NinthDateBox.Location = New System.Drawing.Point(599, 39)
        Me.NinthDateBox.Name = StringTable.Resolve(-1070123616)
        Me.NinthDateBox.NotNull = False
        Me.NinthDateBox.NumericValue = ""
        Me.NinthDateBox.PrimaryKey = False
        Me.NinthDateBox.SearchKey = False
        Me.NinthDateBox.Size = New System.Drawing.Size(100, 20)
        Me.NinthDateBox.TabIndex = 55
        Me.NinthDateBox.Tag = StringTable.Resolve(-1070123553)
        Me.NinthDateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'CaptionLabel26
        '
        Me.CaptionLabel26.AutoSize = True
        Me.CaptionLabel26.Location = New System.Drawing.Point(596, 19)
        Me.CaptionLabel26.Name = StringTable.Resolve(-1070169743)
        Me.CaptionLabel26.Size = New System.Drawing.Size(69, 13)
        Me.CaptionLabel26.TabIndex = 54
        Me.CaptionLabel26.Text = StringTable.Resolve(-1070123583)
        '
        'CaptionLabel27
        '
        Me.CaptionLabel27.AutoSize = True
        Me.CaptionLabel27.Location = New System.Drawing.Point(15, 19)
        Me.CaptionLabel27.Name = StringTable.Resolve(-1070119447)
        Me.CaptionLabel27.Size = New System.Drawing.Size(30, 13)
        Me.CaptionLabel27.TabIndex = 52
        Me.CaptionLabel27.Text = StringTable.Resolve(-1070168260)
        '
        'NinthTab
        '
        Me.NinthTab.Controls.Add(Me.NinthGroupBox)
        Me.NinthTab.ImageIndex = 2
        Me.NinthTab.Location = New System.Drawing.Point(4, 26)
        Me.NinthTab.Name = StringTable.Resolve(-1070119804)
        Me.NinthTab.Size = New System.Drawing.Size(756, 85)
        Me.NinthTab.TabIndex = 4
        Me.NinthTab.Text = StringTable.Resolve(-1070168176)
        Me.NinthTab.UseVisualStyleBackColor = True
        '
        'NinthGroupBox
        '
        Me.NinthGroupBox.Controls.Add(Me.FourthComboBox)
        Me.NinthGroupBox.Controls.Add(Me.CaptionLabel28)
        Me.NinthGroupBox.Location = New System.Drawing.Point(10, 6)
        Me.NinthGroupBox.Name = StringTable.Resolve(-1070123533)
        Me.NinthGroupBox.Size = New System.Drawing.Size(734, 71)
        Me.NinthGroupBox.TabIndex = 51
        Me.NinthGroupBox.TabStop = False
        '
        'FourthComboBox
        '
        Me.FourthComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.FourthComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.FourthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FourthComboBox.FormattingEnabled = True
        Me.FourthComboBox.Location = New System.Drawing.Point(68, 19)
        Me.FourthComboBox.Name = StringTable.Resolve(-1070123548)
        Me.FourthComboBox.NotNull = True
        Me.FourthComboBox.PrimaryKey = False
        Me.FourthComboBox.SearchKey = False
        Me.FourthComboBox.Size = New System.Drawing.Size(332, 21)
        Me.FourthComboBox.TabIndex = 50
        Me.FourthComboBox.Tag = StringTable.Resolve(-1070183733)
        Me.FourthComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CaptionLabel28
        '
        Me.CaptionLabel28.AutoSize = True
        Me.CaptionLabel28.Location = New System.Drawing.Point(9, 22)
        Me.CaptionLabel28.Name = StringTable.Resolve(-1070168222)
        Me.CaptionLabel28.Size = New System.Drawing.Size(39, 13)
        Me.CaptionLabel28.TabIndex = 49
        Me.CaptionLabel28.Text = StringTable.Resolve(-1070168176)
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.AutoSize = True
        Me.SecondCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SecondCheckBox.Location = New System.Drawing.Point(635, 132)
        Me.SecondCheckBox.Name = StringTable.Resolve(-1070124009)
        Me.SecondCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.SecondCheckBox.TabIndex = 22
        Me.SecondCheckBox.Tag = StringTable.Resolve(-1070179575)
        Me.SecondCheckBox.UseVisualStyleBackColor = True
        '
        'ThirdNumberBox
        '
        Me.ThirdNumberBox.AllowNegative = False
        Me.ThirdNumberBox.AutoIncrement = False
        Me.ThirdNumberBox.DecimalLength = 0
        Me.ThirdNumberBox.FormatThousand = False
        Me.ThirdNumberBox.IntegerLength = 0
        Me.ThirdNumberBox.Location = New System.Drawing.Point(497, 130)
        Me.ThirdNumberBox.Multiline = True
        Me.ThirdNumberBox.Name = StringTable.Resolve(-1070113907)
        Me.ThirdNumberBox.NotNull = True
        Me.ThirdNumberBox.Number = 0
        Me.ThirdNumberBox.PrimaryKey = False
        Me.ThirdNumberBox.SearchKey = False
        Me.ThirdNumberBox.Size = New System.Drawing.Size(50, 20)
        Me.ThirdNumberBox.TabIndex = 21
        Me.ThirdNumberBox.Table = Nothing
        Me.ThirdNumberBox.Tag = StringTable.Resolve(-1070183906)
        Me.ThirdNumberBox.Text = StringTable.Resolve(-1070177876)
        Me.ThirdNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThirdNumberBox.Value = StringTable.Resolve(-1070177876)
        '
        'CaptionLabel29
        '
        Me.CaptionLabel29.AutoSize = True
        Me.CaptionLabel29.Location = New System.Drawing.Point(337, 133)
        Me.CaptionLabel29.Name = StringTable.Resolve(-1070124025)
        Me.CaptionLabel29.Size = New System.Drawing.Size(134, 13)
        Me.CaptionLabel29.TabIndex = 20
        Me.CaptionLabel29.Text = StringTable.Resolve(-1070123979)
        '
        'FifthComboBox
        '
        Me.FifthComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.FifthComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.FifthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FifthComboBox.FormattingEnabled = True
        Me.FifthComboBox.Location = New System.Drawing.Point(80, 126)
        Me.FifthComboBox.Name = StringTable.Resolve(-1070105657)
        Me.FifthComboBox.NotNull = True
        Me.FifthComboBox.PrimaryKey = False
        Me.FifthComboBox.SearchKey = False
        Me.FifthComboBox.Size = New System.Drawing.Size(227, 21)
        Me.FifthComboBox.TabIndex = 19
        Me.FifthComboBox.Tag = StringTable.Resolve(-1070183242)
        Me.FifthComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CaptionLabel30
        '
        Me.CaptionLabel30.AutoSize = True
        Me.CaptionLabel30.Location = New System.Drawing.Point(10, 132)
        Me.CaptionLabel30.Name = StringTable.Resolve(-1070168424)
        Me.CaptionLabel30.Size = New System.Drawing.Size(51, 13)
        Me.CaptionLabel30.TabIndex = 18
        Me.CaptionLabel30.Text = StringTable.Resolve(-1070123946)
        '
        'SixthComboBox
        '
        Me.SixthComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.SixthComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.SixthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SixthComboBox.FormattingEnabled = True
        Me.SixthComboBox.Location = New System.Drawing.Point(80, 99)
        Me.SixthComboBox.Name = StringTable.Resolve(-1070123963)
        Me.SixthComboBox.NotNull = True
        Me.SixthComboBox.PrimaryKey = False
        Me.SixthComboBox.SearchKey = False
        Me.SixthComboBox.Size = New System.Drawing.Size(227, 21)
        Me.SixthComboBox.TabIndex = 15
        Me.SixthComboBox.Tag = StringTable.Resolve(-1070183518)
        Me.SixthComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'SeventhComboBox
        '
        Me.SeventhComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.STR
        Me.SeventhComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.SeventhComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SeventhComboBox.FormattingEnabled = True
        Me.SeventhComboBox.Location = New System.Drawing.Point(169, 19)
        Me.SeventhComboBox.Name = StringTable.Resolve(-1070119173)
        Me.SeventhComboBox.NotNull = True
        Me.SeventhComboBox.PrimaryKey = False
        Me.SeventhComboBox.SearchKey = True
        Me.SeventhComboBox.Size = New System.Drawing.Size(157, 21)
        Me.SeventhComboBox.TabIndex = 3
        Me.SeventhComboBox.Tag = StringTable.Resolve(-1070183201)
        Me.SeventhComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CaptionLabel31
        '
        Me.CaptionLabel31.AutoSize = True
        Me.CaptionLabel31.Location = New System.Drawing.Point(337, 78)
        Me.CaptionLabel31.Name = StringTable.Resolve(-1070120503)
        Me.CaptionLabel31.Size = New System.Drawing.Size(32, 13)
        Me.CaptionLabel31.TabIndex = 12
        Me.CaptionLabel31.Text = StringTable.Resolve(-1070119251)
        '
        'CaptionLabel32
        '
        Me.CaptionLabel32.AutoSize = True
        Me.CaptionLabel32.Location = New System.Drawing.Point(10, 102)
        Me.CaptionLabel32.Name = StringTable.Resolve(-1070120534)
        Me.CaptionLabel32.Size = New System.Drawing.Size(39, 13)
        Me.CaptionLabel32.TabIndex = 14
        Me.CaptionLabel32.Text = StringTable.Resolve(-1070123913)
        '
        'CaptionLabel33
        '
        Me.CaptionLabel33.AutoSize = True
        Me.CaptionLabel33.Location = New System.Drawing.Point(135, 22)
        Me.CaptionLabel33.Name = StringTable.Resolve(-1070168559)
        Me.CaptionLabel33.Size = New System.Drawing.Size(28, 13)
        Me.CaptionLabel33.TabIndex = 2
        Me.CaptionLabel33.Text = StringTable.Resolve(-1070164255)
        '
        'FourthNumberBox
        '
        Me.FourthNumberBox.AllowNegative = False
        Me.FourthNumberBox.AutoIncrement = False
        Me.FourthNumberBox.DecimalLength = 0
        Me.FourthNumberBox.FormatThousand = False
        Me.FourthNumberBox.IntegerLength = 0
        Me.FourthNumberBox.Location = New System.Drawing.Point(80, 19)
        Me.FourthNumberBox.Multiline = True
        Me.FourthNumberBox.Name = StringTable.Resolve(-1070169959)
        Me.FourthNumberBox.NotNull = True
        Me.FourthNumberBox.Number = 0
        Me.FourthNumberBox.PrimaryKey = True
        Me.FourthNumberBox.SearchKey = False
        Me.FourthNumberBox.Size = New System.Drawing.Size(49, 20)
        Me.FourthNumberBox.TabIndex = 1
        Me.FourthNumberBox.Table = Nothing
        Me.FourthNumberBox.Tag = StringTable.Resolve(-1070170979)
        Me.FourthNumberBox.Text = StringTable.Resolve(-1070177876)
        Me.FourthNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FourthNumberBox.Value = StringTable.Resolve(-1070177876)
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirstMenuItem, Me.SecondMenuItem, Me.FirstListMenuItem, Me.ThirdMenuItem, Me.FirstSeparator, Me.FourthMenuItem, Me.ThirdSeparator, Me.EighthMenuItem, Me.SixthMenuItem, Me.NinthMenuItem, Me.FifthMenuItem, Me.SecondSeparator, Me.SeventhMenuItem})
        Me.ContextMenu.Name = StringTable.Resolve(-1070120954)
        Me.ContextMenu.Size = New System.Drawing.Size(172, 242)
        '
        'FirstMenuItem
        '
        Me.FirstMenuItem.Image = ImageResources.GetImage33()
        Me.FirstMenuItem.Name = StringTable.Resolve(-1070120906)
        Me.FirstMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.FirstMenuItem.Tag = StringTable.Resolve(-1070178132)
        Me.FirstMenuItem.Text = StringTable.Resolve(-1070165215)
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.Image = ImageResources.GetImage40()
        Me.SecondMenuItem.Name = StringTable.Resolve(-1070120869)
        Me.SecondMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SecondMenuItem.Tag = StringTable.Resolve(-1070178140)
        Me.SecondMenuItem.Text = StringTable.Resolve(-1070123932)
        '
        'FirstListMenuItem
        '
        Me.FirstListMenuItem.Image = ImageResources.GetImage27()
        Me.FirstListMenuItem.Name = StringTable.Resolve(-1070120896)
        Me.FirstListMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.FirstListMenuItem.Tag = StringTable.Resolve(-1070178084)
        Me.FirstListMenuItem.Text = StringTable.Resolve(-1070164961)
        '
        'ThirdMenuItem
        '
        Me.ThirdMenuItem.Image = ImageResources.GetImage11()
        Me.ThirdMenuItem.Name = StringTable.Resolve(-1070120859)
        Me.ThirdMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ThirdMenuItem.Tag = StringTable.Resolve(-1070178092)
        Me.ThirdMenuItem.Text = StringTable.Resolve(-1070165609)
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = StringTable.Resolve(-1070166742)
        Me.FirstSeparator.Size = New System.Drawing.Size(168, 6)
        '
        'FourthMenuItem
        '
        Me.FourthMenuItem.Image = ImageResources.GetImage18()
        Me.FourthMenuItem.Name = StringTable.Resolve(-1070120822)
        Me.FourthMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.FourthMenuItem.Tag = StringTable.Resolve(-1070178100)
        Me.FourthMenuItem.Text = StringTable.Resolve(-1070123894)
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = StringTable.Resolve(-1070166784)
        Me.ThirdSeparator.Size = New System.Drawing.Size(168, 6)
        '
        'EighthMenuItem
        '
        Me.EighthMenuItem.Image = ImageResources.GetImage42()
        Me.EighthMenuItem.Name = StringTable.Resolve(-1070120173)
        Me.EighthMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.EighthMenuItem.Tag = StringTable.Resolve(-1070178108)
        Me.EighthMenuItem.Text = StringTable.Resolve(-1070127017)
        '
        'SixthMenuItem
        '
        Me.SixthMenuItem.Image = ImageResources.GetImage13()
        Me.SixthMenuItem.Name = StringTable.Resolve(-1070120160)
        Me.SixthMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SixthMenuItem.Tag = StringTable.Resolve(-1070178052)
        Me.SixthMenuItem.Text = StringTable.Resolve(-1070123848)
        '
        'NinthMenuItem
        '
        Me.NinthMenuItem.Image = ImageResources.GetImage31()
        Me.NinthMenuItem.Name = StringTable.Resolve(-1070127979)
        Me.NinthMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.NinthMenuItem.Tag = StringTable.Resolve(-1070178060)
        Me.NinthMenuItem.Text = StringTable.Resolve(-1070123861)
        '
        'FifthMenuItem
        '
        Me.FifthMenuItem.Image = ImageResources.GetImage43()
        Me.FifthMenuItem.Name = StringTable.Resolve(-1070123822)
        Me.FifthMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.FifthMenuItem.Tag = StringTable.Resolve(-1070177884)
        Me.FifthMenuItem.Text = StringTable.Resolve(-1070127976)
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = StringTable.Resolve(-1070166210)
        Me.SecondSeparator.Size = New System.Drawing.Size(168, 6)
        '
        'SeventhMenuItem
        '
        Me.SeventhMenuItem.Image = ImageResources.GetImage47()
        Me.SeventhMenuItem.Name = StringTable.Resolve(-1070123833)
        Me.SeventhMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SeventhMenuItem.Tag = StringTable.Resolve(-1070167799)
        Me.SeventhMenuItem.Text = StringTable.Resolve(-1070165052)
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.Image = ImageResources.GetImage28()
        Me.ConfirmButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfirmButton.Location = New System.Drawing.Point(112, 574)
        Me.ConfirmButton.Name = StringTable.Resolve(-1070120473)
        Me.ConfirmButton.Size = New System.Drawing.Size(85, 24)
        Me.ConfirmButton.TabIndex = 10
        Me.ConfirmButton.Text = StringTable.Resolve(-1070120952)
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'ConcessionListForm
        '
        Me.ClientSize = New System.Drawing.Size(820, 600)
        Me.Controls.Add(Me.ConfirmButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070123795)
        Me.PopupControl = Me.ContextMenu
        Me.Text = StringTable.Resolve(-1070165917)
        Me.Controls.SetChildIndex(Me.ConfirmButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.LowerTabControl.ResumeLayout(False)
        Me.FourthTab.ResumeLayout(False)
        Me.FifthTab.ResumeLayout(False)
        Me.SixthTab.ResumeLayout(False)
        Me.ThirdTab.ResumeLayout(False)
        Me.FirstTab.ResumeLayout(False)
        Me.ThirdGroupBox.ResumeLayout(False)
        Me.ThirdGroupBox.PerformLayout()
        Me.UpperTabControl.ResumeLayout(False)
        Me.SeventhTab.ResumeLayout(False)
        Me.FourthGroupBox.ResumeLayout(False)
        Me.FourthGroupBox.PerformLayout()
        Me.FifthGroupBox.ResumeLayout(False)
        Me.FifthGroupBox.PerformLayout()
        Me.SixthGroupBox.ResumeLayout(False)
        Me.SixthGroupBox.PerformLayout()
        Me.SeventhGroupBox.ResumeLayout(False)
        Me.SeventhGroupBox.PerformLayout()
        Me.SecondTab.ResumeLayout(False)
        Me.SecondGroupBox.ResumeLayout(False)
        Me.SecondGroupBox.PerformLayout()
        Me.FirstGroupBox.ResumeLayout(False)
        Me.FirstGroupBox.PerformLayout()
        Me.EighthTab.ResumeLayout(False)
        Me.EighthGroupBox.ResumeLayout(False)
        Me.EighthGroupBox.PerformLayout()
        Me.NinthTab.ResumeLayout(False)
        Me.NinthGroupBox.ResumeLayout(False)
        Me.NinthGroupBox.PerformLayout()
        Me.ContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
