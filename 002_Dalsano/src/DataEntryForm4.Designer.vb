Partial Class DataEntryForm4
    Inherits Digital.Forms.FrmBase

    Private _components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox02 As System.Windows.Forms.GroupBox
    Friend WithEvents FirstLink As System.Windows.Forms.LinkLabel
    Friend WithEvents SecondLink As System.Windows.Forms.LinkLabel
    Friend WithEvents CategoryCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents DropDown54 As Digital.Controls.DropDownEx
    Friend WithEvents DropDown55 As Digital.Controls.DropDownEx
    Friend WithEvents TabControl38 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage39 As System.Windows.Forms.TabPage
    Friend WithEvents ThirdLink As System.Windows.Forms.LinkLabel
    Friend WithEvents TypeCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents StatusCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents DropDown56 As Digital.Controls.DropDownEx
    Friend WithEvents ComboBox30 As Digital.Controls.ComboBoxEx
    Friend WithEvents DateBox35 As Digital.Controls.DateBox
    Friend WithEvents DateBox33 As Digital.Controls.DateBox
    Friend WithEvents TabPage44 As System.Windows.Forms.TabPage
    Friend WithEvents FourthLink As System.Windows.Forms.LinkLabel
    Friend WithEvents DropDown57 As Digital.Controls.DropDownEx
    Friend WithEvents TabPage41 As System.Windows.Forms.TabPage
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox42 As Digital.Controls.TextBoxEx
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage60 As System.Windows.Forms.TabPage
    Friend WithEvents MainList As Digital.Controls.ListViewEx
    Friend WithEvents TabPage61 As System.Windows.Forms.TabPage
    Friend WithEvents DetailList As Digital.Controls.ListViewEx
    Friend WithEvents TabPage62 As System.Windows.Forms.TabPage
    Friend WithEvents SubList As Digital.Controls.ListViewEx
    Friend WithEvents DetailTab As System.Windows.Forms.TabPage
    Friend WithEvents HistoryList As Digital.Controls.ListViewEx
    Friend WithEvents ImageList59 As System.Windows.Forms.ImageList
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox26 As Digital.Controls.ComboBoxEx
    Friend WithEvents DateBox25 As Digital.Controls.DateBox
    Friend WithEvents ComboBox23 As Digital.Controls.ComboBoxEx
    Friend WithEvents NumberBox03 As Digital.Controls.NumberBox
    Friend WithEvents TextBox07 As Digital.Controls.TextBoxEx
    Friend WithEvents ToolTip58 As System.Windows.Forms.ToolTip
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents ListContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelButton As System.Windows.Forms.Button

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm4))
        Me.Label01 = New System.Windows.Forms.Label()
        Me.GroupBox02 = New System.Windows.Forms.GroupBox()
        Me.FirstLink = New System.Windows.Forms.LinkLabel()
        Me.SecondLink = New System.Windows.Forms.LinkLabel()
        Me.CategoryCombo = New Digital.Controls.ComboBoxEx()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.DropDown54 = New Digital.Controls.DropDownEx()
        Me.DropDown55 = New Digital.Controls.DropDownEx()
        Me.TabControl38 = New System.Windows.Forms.TabControl()
        Me.TabPage39 = New System.Windows.Forms.TabPage()
        Me.ThirdLink = New System.Windows.Forms.LinkLabel()
        Me.TypeCombo = New Digital.Controls.ComboBoxEx()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.StatusCombo = New Digital.Controls.ComboBoxEx()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DropDown56 = New Digital.Controls.DropDownEx()
        Me.TextBox31 = New Digital.Controls.TextBoxEx()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox30 = New Digital.Controls.ComboBoxEx()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DateBox35 = New Digital.Controls.DateBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DateBox33 = New Digital.Controls.DateBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage44 = New System.Windows.Forms.TabPage()
        Me.FourthLink = New System.Windows.Forms.LinkLabel()
        Me.DropDown57 = New Digital.Controls.DropDownEx()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox48 = New Digital.Controls.TextBoxEx()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox50 = New Digital.Controls.TextBoxEx()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBox52 = New Digital.Controls.TextBoxEx()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox46 = New Digital.Controls.TextBoxEx()
        Me.TabPage41 = New System.Windows.Forms.TabPage()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.TextBox42 = New Digital.Controls.TextBoxEx()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage40 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox06 = New Digital.Controls.TextBoxEx()
        Me.TabPage60 = New System.Windows.Forms.TabPage()
        Me.MainList = New Digital.Controls.ListViewEx()
        Me.TabPage61 = New System.Windows.Forms.TabPage()
        Me.DetailList = New Digital.Controls.ListViewEx()
        Me.TabPage62 = New System.Windows.Forms.TabPage()
        Me.SubList = New Digital.Controls.ListViewEx()
        Me.DetailTab = New System.Windows.Forms.TabPage()
        Me.HistoryList = New Digital.Controls.ListViewEx()
        Me.ImageList59 = New System.Windows.Forms.ImageList(Me._components)
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.ComboBox26 = New Digital.Controls.ComboBoxEx()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DateBox25 = New Digital.Controls.DateBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New Digital.Controls.ComboBoxEx()
        Me.TextBox05 = New Digital.Controls.TextBoxEx()
        Me.NumberBox03 = New Digital.Controls.NumberBox()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.TextBox18 = New Digital.Controls.TextBoxEx()
        Me.TextBox16 = New Digital.Controls.TextBoxEx()
        Me.TextBox08 = New Digital.Controls.TextBoxEx()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label09 = New System.Windows.Forms.Label()
        Me.TextBox07 = New Digital.Controls.TextBoxEx()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox10 = New Digital.Controls.TextBoxEx()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox19 = New Digital.Controls.TextBoxEx()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox12 = New Digital.Controls.TextBoxEx()
        Me.ToolTip58 = New System.Windows.Forms.ToolTip(Me._components)
        Me.EditButton = New System.Windows.Forms.Button()
        Me.ListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.MainPanel.SuspendLayout()
        Me.GroupBox02.SuspendLayout()
        Me.TabControl38.SuspendLayout()
        Me.TabPage39.SuspendLayout()
        Me.TabPage44.SuspendLayout()
        Me.TabPage41.SuspendLayout()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage40.SuspendLayout()
        Me.TabPage60.SuspendLayout()
        Me.TabPage61.SuspendLayout()
        Me.TabPage62.SuspendLayout()
        Me.DetailTab.SuspendLayout()
        Me.ListContextMenu.SuspendLayout()
        Me.SuspendLayout()
        Me.GridPanel.Size = New System.Drawing.Size(765, 446)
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
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070106525)
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 501)
        Me.MainPanel.Controls.Add(Me.GroupBox02)
        Me.MainPanel.Size = New System.Drawing.Size(765, 446)
        Me.MainPanel.TabIndex = 2
        Me.ExitButton.Location = New System.Drawing.Point(670, 521)
        Me.ExitButton.TabIndex = 8
        Me.OkButton.Location = New System.Drawing.Point(580, 521)
        Me.OkButton.TabIndex = 7
        Me.GuideButton.Location = New System.Drawing.Point(10, 521)
        Me.GuideButton.TabIndex = 4
        Me.Label01.AutoSize = True
        Me.Label01.ForeColor = System.Drawing.Color.Red
        Me.Label01.Location = New System.Drawing.Point(10, 28)
        Me.Label01.Name = StringTable.Resolve(-1070168871)
        Me.Label01.Size = New System.Drawing.Size(40, 13)
        Me.Label01.TabIndex = 0
        Me.Label01.Text = StringTable.Resolve(-1070168874)
        Me.GroupBox02.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox02.Controls.Add(Me.FirstLink)
        Me.GroupBox02.Controls.Add(Me.SecondLink)
        Me.GroupBox02.Controls.Add(Me.CategoryCombo)
        Me.GroupBox02.Controls.Add(Me.CategoryLabel)
        Me.GroupBox02.Controls.Add(Me.SaveButton)
        Me.GroupBox02.Controls.Add(Me.DropDown54)
        Me.GroupBox02.Controls.Add(Me.DropDown55)
        Me.GroupBox02.Controls.Add(Me.TabControl38)
        Me.GroupBox02.Controls.Add(Me.CheckBox37)
        Me.GroupBox02.Controls.Add(Me.ComboBox26)
        Me.GroupBox02.Controls.Add(Me.Label27)
        Me.GroupBox02.Controls.Add(Me.DateBox25)
        Me.GroupBox02.Controls.Add(Me.Label24)
        Me.GroupBox02.Controls.Add(Me.Label22)
        Me.GroupBox02.Controls.Add(Me.ComboBox23)
        Me.GroupBox02.Controls.Add(Me.TextBox05)
        Me.GroupBox02.Controls.Add(Me.NumberBox03)
        Me.GroupBox02.Controls.Add(Me.Label04)
        Me.GroupBox02.Controls.Add(Me.Label01)
        Me.GroupBox02.Controls.Add(Me.TextBox18)
        Me.GroupBox02.Controls.Add(Me.TextBox16)
        Me.GroupBox02.Controls.Add(Me.TextBox08)
        Me.GroupBox02.Controls.Add(Me.Label15)
        Me.GroupBox02.Controls.Add(Me.Label21)
        Me.GroupBox02.Controls.Add(Me.Label17)
        Me.GroupBox02.Controls.Add(Me.Label09)
        Me.GroupBox02.Controls.Add(Me.TextBox07)
        Me.GroupBox02.Controls.Add(Me.Label20)
        Me.GroupBox02.Controls.Add(Me.TextBox10)
        Me.GroupBox02.Controls.Add(Me.Label13)
        Me.GroupBox02.Controls.Add(Me.TextBox19)
        Me.GroupBox02.Controls.Add(Me.Label11)
        Me.GroupBox02.Controls.Add(Me.TextBox12)
        Me.GroupBox02.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox02.Name = StringTable.Resolve(-1070168893)
        Me.GroupBox02.Size = New System.Drawing.Size(740, 427)
        Me.GroupBox02.TabIndex = 0
        Me.GroupBox02.TabStop = False
        Me.GroupBox02.Text = StringTable.Resolve(-1070106466)
        Me.FirstLink.AutoSize = True
        Me.FirstLink.Location = New System.Drawing.Point(10, 134)
        Me.FirstLink.Name = StringTable.Resolve(-1070169668)
        Me.FirstLink.Size = New System.Drawing.Size(110, 13)
        Me.FirstLink.TabIndex = 10
        Me.FirstLink.TabStop = True
        Me.FirstLink.Tag = StringTable.Resolve(-1070106492)
        Me.FirstLink.Text = StringTable.Resolve(-1070106445)
        Me.SecondLink.AutoSize = True
        Me.SecondLink.Location = New System.Drawing.Point(10, 106)
        Me.SecondLink.Name = StringTable.Resolve(-1070169637)
        Me.SecondLink.Size = New System.Drawing.Size(96, 13)
        Me.SecondLink.TabIndex = 7
        Me.SecondLink.TabStop = True
        Me.SecondLink.Tag = StringTable.Resolve(-1070106403)
        Me.SecondLink.Text = StringTable.Resolve(-1070106420)
        Me.CategoryCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.CategoryCombo.DisplayMember = StringTable.Resolve(-1070180190)
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Location = New System.Drawing.Point(300, 24)
        Me.CategoryCombo.Name = StringTable.Resolve(-1070106380)
        Me.CategoryCombo.NotNull = False
        Me.CategoryCombo.PrimaryKey = False
        Me.CategoryCombo.SearchKey = False
        Me.CategoryCombo.Size = New System.Drawing.Size(95, 21)
        Me.CategoryCombo.TabIndex = 3
        Me.CategoryCombo.Tag = StringTable.Resolve(-1070106394)
        Me.CategoryCombo.ValueMember = StringTable.Resolve(-1070170979)
        Me.CategoryLabel.AutoSize = True
        Me.CategoryLabel.Location = New System.Drawing.Point(245, 28)
        Me.CategoryLabel.Name = StringTable.Resolve(-1070105837)
        Me.CategoryLabel.Size = New System.Drawing.Size(33, 13)
        Me.CategoryLabel.TabIndex = 2
        Me.CategoryLabel.Text = StringTable.Resolve(-1070105855)
        Me.SaveButton.Image = CType(ImageResources.GetImage28(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(500, 180)
        Me.SaveButton.Name = StringTable.Resolve(-1070105794)
        Me.SaveButton.Size = New System.Drawing.Size(30, 23)
        Me.SaveButton.TabIndex = 19
        Me.ToolTip58.SetToolTip(Me.SaveButton, StringTable.Resolve(-1070105810))
        Me.SaveButton.UseVisualStyleBackColor = True
        Me.SaveButton.Visible = False
        Me.DropDown54.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.DropDown54.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown54.FormattingEnabled = True
        Me.DropDown54.Location = New System.Drawing.Point(135, 103)
        Me.DropDown54.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown54.MinSearchLength = 1
        Me.DropDown54.Name = StringTable.Resolve(-1070105778)
        Me.DropDown54.NotNull = True
        Me.DropDown54.PrimaryKey = False
        Me.DropDown54.SearchKey = True
        Me.DropDown54.Size = New System.Drawing.Size(440, 21)
        Me.DropDown54.TabIndex = 8
        Me.DropDown54.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown54.Tag = StringTable.Resolve(-1070106403)
        Me.DropDown54.ValueMember = StringTable.Resolve(-1070170979)
        Me.DropDown55.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.DropDown55.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown55.FormattingEnabled = True
        Me.DropDown55.Location = New System.Drawing.Point(135, 130)
        Me.DropDown55.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown55.MinSearchLength = 1
        Me.DropDown55.Name = StringTable.Resolve(-1070105760)
        Me.DropDown55.NotNull = True
        Me.DropDown55.PrimaryKey = False
        Me.DropDown55.SearchKey = False
        Me.DropDown55.Size = New System.Drawing.Size(440, 21)
        Me.DropDown55.TabIndex = 11
        Me.DropDown55.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown55.Tag = StringTable.Resolve(-1070106492)
        Me.DropDown55.ValueMember = StringTable.Resolve(-1070170979)
        Me.TabControl38.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TabControl38.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl38.Controls.Add(Me.TabPage39)
        Me.TabControl38.Controls.Add(Me.TabPage44)
        Me.TabControl38.Controls.Add(Me.TabPage41)
        Me.TabControl38.Controls.Add(Me.TabPage40)
        Me.TabControl38.Controls.Add(Me.TabPage60)
        Me.TabControl38.Controls.Add(Me.TabPage61)
        Me.TabControl38.Controls.Add(Me.TabPage62)
        Me.TabControl38.Controls.Add(Me.DetailTab)
        Me.TabControl38.ImageList = Me.ImageList59
        Me.TabControl38.Location = New System.Drawing.Point(15, 270)
        Me.TabControl38.Name = StringTable.Resolve(-1070105710)
        Me.TabControl38.SelectedIndex = 0
        Me.TabControl38.Size = New System.Drawing.Size(719, 151)
        Me.TabControl38.TabIndex = 31
        Me.TabPage39.Controls.Add(Me.ThirdLink)
        Me.TabPage39.Controls.Add(Me.TypeCombo)
        Me.TabPage39.Controls.Add(Me.TypeLabel)
        Me.TabPage39.Controls.Add(Me.StatusCombo)
        Me.TabPage39.Controls.Add(Me.StatusLabel)
        Me.TabPage39.Controls.Add(Me.DropDown56)
        Me.TabPage39.Controls.Add(Me.TextBox31)
        Me.TabPage39.Controls.Add(Me.Label29)
        Me.TabPage39.Controls.Add(Me.ComboBox30)
        Me.TabPage39.Controls.Add(Me.Label32)
        Me.TabPage39.Controls.Add(Me.DateBox35)
        Me.TabPage39.Controls.Add(Me.Label36)
        Me.TabPage39.Controls.Add(Me.DateBox33)
        Me.TabPage39.Controls.Add(Me.Label34)
        Me.TabPage39.ImageIndex = 0
        Me.TabPage39.Location = New System.Drawing.Point(4, 26)
        Me.TabPage39.Name = StringTable.Resolve(-1070109029)
        Me.TabPage39.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage39.Size = New System.Drawing.Size(711, 121)
        Me.TabPage39.TabIndex = 0
        Me.TabPage39.Text = StringTable.Resolve(-1070105716)
        Me.TabPage39.UseVisualStyleBackColor = True
        Me.ThirdLink.AutoSize = True
        Me.ThirdLink.Location = New System.Drawing.Point(6, 41)
        Me.ThirdLink.Name = StringTable.Resolve(-1070105668)
        Me.ThirdLink.Size = New System.Drawing.Size(86, 13)
        Me.ThirdLink.TabIndex = 4
        Me.ThirdLink.TabStop = True
        Me.ThirdLink.Tag = StringTable.Resolve(-1070105683)
        Me.ThirdLink.Text = StringTable.Resolve(-1070105647)
        Me.TypeCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.TypeCombo.DisplayMember = StringTable.Resolve(-1070180190)
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Location = New System.Drawing.Point(438, 93)
        Me.TypeCombo.Name = StringTable.Resolve(-1070105657)
        Me.TypeCombo.NotNull = False
        Me.TypeCombo.PrimaryKey = False
        Me.TypeCombo.SearchKey = False
        Me.TypeCombo.Size = New System.Drawing.Size(242, 21)
        Me.TypeCombo.TabIndex = 13
        Me.TypeCombo.Tag = StringTable.Resolve(-1070105623)
        Me.TypeCombo.ValueMember = StringTable.Resolve(-1070170979)
        Me.TypeLabel.AutoSize = True
        Me.TypeLabel.Location = New System.Drawing.Point(359, 97)
        Me.TypeLabel.Name = StringTable.Resolve(-1070106084)
        Me.TypeLabel.Size = New System.Drawing.Size(60, 13)
        Me.TypeLabel.TabIndex = 12
        Me.TypeLabel.Text = StringTable.Resolve(-1070106102)
        Me.StatusCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.StatusCombo.DisplayMember = StringTable.Resolve(-1070180190)
        Me.StatusCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusCombo.FormattingEnabled = True
        Me.StatusCombo.Location = New System.Drawing.Point(115, 94)
        Me.StatusCombo.Name = StringTable.Resolve(-1070106051)
        Me.StatusCombo.NotNull = False
        Me.StatusCombo.PrimaryKey = False
        Me.StatusCombo.SearchKey = False
        Me.StatusCombo.Size = New System.Drawing.Size(225, 21)
        Me.StatusCombo.TabIndex = 11
        Me.StatusCombo.Tag = StringTable.Resolve(-1070106065)
        Me.StatusCombo.ValueMember = StringTable.Resolve(-1070170979)
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(6, 97)
        Me.StatusLabel.Name = StringTable.Resolve(-1070106031)
        Me.StatusLabel.Size = New System.Drawing.Size(62, 13)
        Me.StatusLabel.TabIndex = 10
        Me.StatusLabel.Text = StringTable.Resolve(-1070106033)
        Me.DropDown56.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.DropDown56.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown56.FormattingEnabled = True
        Me.DropDown56.Location = New System.Drawing.Point(115, 38)
        Me.DropDown56.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown56.MinSearchLength = 1
        Me.DropDown56.Name = StringTable.Resolve(-1070105999)
        Me.DropDown56.NotNull = False
        Me.DropDown56.PrimaryKey = False
        Me.DropDown56.SearchKey = False
        Me.DropDown56.Size = New System.Drawing.Size(225, 21)
        Me.DropDown56.TabIndex = 5
        Me.DropDown56.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown56.Tag = StringTable.Resolve(-1070105683)
        Me.DropDown56.ValueMember = StringTable.Resolve(-1070170979)
        Me.TextBox31.Location = New System.Drawing.Point(438, 11)
        Me.TextBox31.Name = StringTable.Resolve(-1070106013)
        Me.TextBox31.NotNull = False
        Me.TextBox31.PrimaryKey = False
        Me.TextBox31.SearchKey = False
        Me.TextBox31.Size = New System.Drawing.Size(242, 20)
        Me.TextBox31.TabIndex = 3
        Me.TextBox31.Table = Nothing
        Me.TextBox31.Tag = StringTable.Resolve(-1070105964)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 14)
        Me.Label29.Name = StringTable.Resolve(-1070105982)
        Me.Label29.Size = New System.Drawing.Size(62, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = StringTable.Resolve(-1070105936)
        Me.ComboBox30.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox30.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Location = New System.Drawing.Point(115, 11)
        Me.ComboBox30.Name = StringTable.Resolve(-1070105952)
        Me.ComboBox30.NotNull = False
        Me.ComboBox30.PrimaryKey = False
        Me.ComboBox30.SearchKey = False
        Me.ComboBox30.Size = New System.Drawing.Size(225, 21)
        Me.ComboBox30.TabIndex = 1
        Me.ComboBox30.Tag = StringTable.Resolve(-1070105902)
        Me.ComboBox30.ValueMember = StringTable.Resolve(-1070170979)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(359, 14)
        Me.Label32.Name = StringTable.Resolve(-1070105918)
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = StringTable.Resolve(-1070164236)
        Me.DateBox35.Checked = False
        Me.DateBox35.DateValue = StringTable.Resolve(-1070105872)
        Me.DateBox35.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox35.Location = New System.Drawing.Point(329, 65)
        Me.DateBox35.Name = StringTable.Resolve(-1070168356)
        Me.DateBox35.NotNull = False
        Me.DateBox35.NumericValue = StringTable.Resolve(-1070105887)
        Me.DateBox35.PrimaryKey = False
        Me.DateBox35.SearchKey = False
        Me.DateBox35.Size = New System.Drawing.Size(90, 20)
        Me.DateBox35.TabIndex = 9
        Me.DateBox35.Tag = StringTable.Resolve(-1070119664)
        Me.DateBox35.Value = New Date(2007, 7, 3, 0, 0, 0, 0)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(222, 69)
        Me.Label36.Name = StringTable.Resolve(-1070119677)
        Me.Label36.Size = New System.Drawing.Size(79, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = StringTable.Resolve(-1070119631)
        Me.DateBox33.Checked = False
        Me.DateBox33.DateValue = StringTable.Resolve(-1070105872)
        Me.DateBox33.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox33.Location = New System.Drawing.Point(115, 65)
        Me.DateBox33.Name = StringTable.Resolve(-1070169837)
        Me.DateBox33.NotNull = False
        Me.DateBox33.NumericValue = StringTable.Resolve(-1070105887)
        Me.DateBox33.PrimaryKey = False
        Me.DateBox33.SearchKey = False
        Me.DateBox33.Size = New System.Drawing.Size(90, 20)
        Me.DateBox33.TabIndex = 7
        Me.DateBox33.Tag = StringTable.Resolve(-1070119643)
        Me.DateBox33.Value = New Date(2007, 7, 3, 0, 0, 0, 0)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 69)
        Me.Label34.Name = StringTable.Resolve(-1070119593)
        Me.Label34.Size = New System.Drawing.Size(65, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = StringTable.Resolve(-1070119611)
        Me.TabPage44.Controls.Add(Me.FourthLink)
        Me.TabPage44.Controls.Add(Me.DropDown57)
        Me.TabPage44.Controls.Add(Me.Label47)
        Me.TabPage44.Controls.Add(Me.TextBox48)
        Me.TabPage44.Controls.Add(Me.Label49)
        Me.TabPage44.Controls.Add(Me.TextBox50)
        Me.TabPage44.Controls.Add(Me.Label51)
        Me.TabPage44.Controls.Add(Me.TextBox52)
        Me.TabPage44.Controls.Add(Me.Label45)
        Me.TabPage44.Controls.Add(Me.TextBox46)
        Me.TabPage44.ImageIndex = 2
        Me.TabPage44.Location = New System.Drawing.Point(4, 26)
        Me.TabPage44.Name = StringTable.Resolve(-1070108987)
        Me.TabPage44.Size = New System.Drawing.Size(711, 121)
        Me.TabPage44.TabIndex = 3
        Me.TabPage44.Text = StringTable.Resolve(-1070119575)
        Me.TabPage44.UseVisualStyleBackColor = True
        Me.FourthLink.AutoSize = True
        Me.FourthLink.Location = New System.Drawing.Point(4, 42)
        Me.FourthLink.Name = StringTable.Resolve(-1070119522)
        Me.FourthLink.Size = New System.Drawing.Size(46, 13)
        Me.FourthLink.TabIndex = 41
        Me.FourthLink.TabStop = True
        Me.FourthLink.Tag = StringTable.Resolve(-1070119537)
        Me.FourthLink.Text = StringTable.Resolve(-1070164422)
        Me.DropDown57.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.DropDown57.DisplayMember = StringTable.Resolve(-1070164425)
        Me.DropDown57.FormattingEnabled = True
        Me.DropDown57.Location = New System.Drawing.Point(95, 40)
        Me.DropDown57.LookupMember = StringTable.Resolve(-1070164425)
        Me.DropDown57.MinSearchLength = 1
        Me.DropDown57.Name = StringTable.Resolve(-1070119489)
        Me.DropDown57.NotNull = False
        Me.DropDown57.PrimaryKey = False
        Me.DropDown57.SearchKey = False
        Me.DropDown57.Size = New System.Drawing.Size(270, 21)
        Me.DropDown57.TabIndex = 36
        Me.DropDown57.TableName = StringTable.Resolve(-1070105744)
        Me.DropDown57.Tag = StringTable.Resolve(-1070119537)
        Me.DropDown57.ValueMember = StringTable.Resolve(-1070170979)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(370, 42)
        Me.Label47.Name = StringTable.Resolve(-1070119519)
        Me.Label47.Size = New System.Drawing.Size(34, 13)
        Me.Label47.TabIndex = 37
        Me.Label47.Text = StringTable.Resolve(-1070119457)
        Me.TextBox48.Location = New System.Drawing.Point(456, 39)
        Me.TextBox48.Name = StringTable.Resolve(-1070119477)
        Me.TextBox48.NotNull = False
        Me.TextBox48.PrimaryKey = False
        Me.TextBox48.SearchKey = False
        Me.TextBox48.Size = New System.Drawing.Size(145, 20)
        Me.TextBox48.TabIndex = 38
        Me.TextBox48.Table = Nothing
        Me.TextBox48.Tag = StringTable.Resolve(-1070119427)
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(370, 16)
        Me.Label49.Name = StringTable.Resolve(-1070119447)
        Me.Label49.Size = New System.Drawing.Size(76, 13)
        Me.Label49.TabIndex = 33
        Me.Label49.Text = StringTable.Resolve(-1070119449)
        Me.TextBox50.Location = New System.Drawing.Point(456, 13)
        Me.TextBox50.Name = StringTable.Resolve(-1070119924)
        Me.TextBox50.NotNull = False
        Me.TextBox50.PrimaryKey = False
        Me.TextBox50.SearchKey = False
        Me.TextBox50.Size = New System.Drawing.Size(145, 20)
        Me.TextBox50.TabIndex = 34
        Me.TextBox50.Table = Nothing
        Me.TextBox50.Tag = StringTable.Resolve(-1070119874)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(4, 69)
        Me.Label51.Name = StringTable.Resolve(-1070168222)
        Me.Label51.Size = New System.Drawing.Size(45, 13)
        Me.Label51.TabIndex = 39
        Me.Label51.Text = StringTable.Resolve(-1070119894)
        Me.TextBox52.Location = New System.Drawing.Point(95, 66)
        Me.TextBox52.Name = StringTable.Resolve(-1070119846)
        Me.TextBox52.NotNull = False
        Me.TextBox52.PrimaryKey = False
        Me.TextBox52.SearchKey = False
        Me.TextBox52.Size = New System.Drawing.Size(270, 20)
        Me.TextBox52.TabIndex = 40
        Me.TextBox52.Table = Nothing
        Me.TextBox52.Tag = StringTable.Resolve(-1070119860)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(4, 16)
        Me.Label45.Name = StringTable.Resolve(-1070169698)
        Me.Label45.Size = New System.Drawing.Size(85, 13)
        Me.Label45.TabIndex = 31
        Me.Label45.Text = StringTable.Resolve(-1070119809)
        Me.TextBox46.Location = New System.Drawing.Point(95, 13)
        Me.TextBox46.Name = StringTable.Resolve(-1070119835)
        Me.TextBox46.NotNull = False
        Me.TextBox46.PrimaryKey = False
        Me.TextBox46.SearchKey = False
        Me.TextBox46.Size = New System.Drawing.Size(270, 20)
        Me.TextBox46.TabIndex = 32
        Me.TextBox46.Table = Nothing
        Me.TextBox46.Tag = StringTable.Resolve(-1070119786)
        Me.TabPage41.Controls.Add(Me.Button53)
        Me.TabPage41.Controls.Add(Me.PictureBox43)
        Me.TabPage41.Controls.Add(Me.TextBox42)
        Me.TabPage41.Controls.Add(Me.Label28)
        Me.TabPage41.ImageIndex = 1
        Me.TabPage41.Location = New System.Drawing.Point(4, 26)
        Me.TabPage41.Name = StringTable.Resolve(-1070119804)
        Me.TabPage41.Size = New System.Drawing.Size(711, 121)
        Me.TabPage41.TabIndex = 2
        Me.TabPage41.Text = StringTable.Resolve(-1070119757)
        Me.TabPage41.UseVisualStyleBackColor = True
        Me.Button53.Image = CType(ImageResources.GetImage02(), System.Drawing.Image)
        Me.Button53.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button53.Location = New System.Drawing.Point(170, 10)
        Me.Button53.Name = StringTable.Resolve(-1070119762)
        Me.Button53.Size = New System.Drawing.Size(90, 24)
        Me.Button53.TabIndex = 33
        Me.Button53.Text = StringTable.Resolve(-1070119727)
        Me.Button53.UseVisualStyleBackColor = True
        Me.PictureBox43.Location = New System.Drawing.Point(58, 8)
        Me.PictureBox43.Name = StringTable.Resolve(-1070119729)
        Me.PictureBox43.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 42
        Me.PictureBox43.TabStop = False
        Me.TextBox42.Location = New System.Drawing.Point(169, 38)
        Me.TextBox42.Name = StringTable.Resolve(-1070119682)
        Me.TextBox42.NotNull = False
        Me.TextBox42.PrimaryKey = False
        Me.TextBox42.SearchKey = False
        Me.TextBox42.Size = New System.Drawing.Size(300, 20)
        Me.TextBox42.TabIndex = 34
        Me.TextBox42.Table = Nothing
        Me.TextBox42.Tag = StringTable.Resolve(-1070119697)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 11)
        Me.Label28.Name = StringTable.Resolve(-1070119142)
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = StringTable.Resolve(-1070119757)
        Me.TabPage40.Controls.Add(Me.Label14)
        Me.TabPage40.Controls.Add(Me.TextBox06)
        Me.TabPage40.ImageIndex = 3
        Me.TabPage40.Location = New System.Drawing.Point(4, 26)
        Me.TabPage40.Name = StringTable.Resolve(-1070119160)
        Me.TabPage40.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage40.Size = New System.Drawing.Size(711, 121)
        Me.TabPage40.TabIndex = 1
        Me.TabPage40.Text = StringTable.Resolve(-1070168260)
        Me.TabPage40.UseVisualStyleBackColor = True
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 11)
        Me.Label14.Name = StringTable.Resolve(-1070169772)
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = StringTable.Resolve(-1070168260)
        Me.TextBox06.Location = New System.Drawing.Point(58, 11)
        Me.TextBox06.Multiline = True
        Me.TextBox06.Name = StringTable.Resolve(-1070119161)
        Me.TextBox06.NotNull = False
        Me.TextBox06.PrimaryKey = False
        Me.TextBox06.SearchKey = False
        Me.TextBox06.Size = New System.Drawing.Size(556, 90)
        Me.TextBox06.TabIndex = 32
        Me.TextBox06.Table = Nothing
        Me.TextBox06.Tag = StringTable.Resolve(-1070183767)
        Me.TabPage60.Controls.Add(Me.MainList)
        Me.TabPage60.ImageIndex = 4
        Me.TabPage60.Location = New System.Drawing.Point(4, 26)
        Me.TabPage60.Name = StringTable.Resolve(-1070119127)
        Me.TabPage60.Size = New System.Drawing.Size(711, 121)
        Me.TabPage60.TabIndex = 4
        Me.TabPage60.Text = StringTable.Resolve(-1070165917)
        Me.TabPage60.UseVisualStyleBackColor = True
        Me.MainList.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.MainList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
        Me.MainList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MainList.FullRowSelect = True
        Me.MainList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MainList.Location = New System.Drawing.Point(13, 15)
        Me.MainList.MultiSelect = False
        Me.MainList.Name = StringTable.Resolve(-1070119080)
        Me.MainList.Size = New System.Drawing.Size(684, 91)
        Me.MainList.TabIndex = 2
        Me.MainList.UseCompatibleStateImageBehavior = False
        Me.MainList.View = System.Windows.Forms.View.Details
        Me.TabPage61.Controls.Add(Me.DetailList)
        Me.TabPage61.ImageIndex = 5
        Me.TabPage61.Location = New System.Drawing.Point(4, 26)
        Me.TabPage61.Name = StringTable.Resolve(-1070119082)
        Me.TabPage61.Size = New System.Drawing.Size(711, 121)
        Me.TabPage61.TabIndex = 5
        Me.TabPage61.Text = StringTable.Resolve(-1070163295)
        Me.TabPage61.UseVisualStyleBackColor = True
        Me.DetailList.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.DetailList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
        Me.DetailList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailList.FullRowSelect = True
        Me.DetailList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DetailList.Location = New System.Drawing.Point(13, 15)
        Me.DetailList.MultiSelect = False
        Me.DetailList.Name = StringTable.Resolve(-1070119099)
        Me.DetailList.Size = New System.Drawing.Size(684, 91)
        Me.DetailList.TabIndex = 3
        Me.DetailList.UseCompatibleStateImageBehavior = False
        Me.DetailList.View = System.Windows.Forms.View.Details
        Me.TabPage62.Controls.Add(Me.SubList)
        Me.TabPage62.ImageIndex = 6
        Me.TabPage62.Location = New System.Drawing.Point(4, 26)
        Me.TabPage62.Name = StringTable.Resolve(-1070119052)
        Me.TabPage62.Size = New System.Drawing.Size(711, 121)
        Me.TabPage62.TabIndex = 6
        Me.TabPage62.Text = StringTable.Resolve(-1070119069)
        Me.TabPage62.UseVisualStyleBackColor = True
        Me.SubList.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.SubList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
        Me.SubList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SubList.FullRowSelect = True
        Me.SubList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.SubList.Location = New System.Drawing.Point(13, 15)
        Me.SubList.MultiSelect = False
        Me.SubList.Name = StringTable.Resolve(-1070119020)
        Me.SubList.Size = New System.Drawing.Size(684, 91)
        Me.SubList.TabIndex = 3
        Me.SubList.UseCompatibleStateImageBehavior = False
        Me.SubList.View = System.Windows.Forms.View.Details
        Me.DetailTab.Controls.Add(Me.HistoryList)
        Me.DetailTab.ImageIndex = 7
        Me.DetailTab.Location = New System.Drawing.Point(4, 26)
        Me.DetailTab.Name = StringTable.Resolve(-1070119036)
        Me.DetailTab.Size = New System.Drawing.Size(711, 121)
        Me.DetailTab.TabIndex = 7
        Me.DetailTab.Text = StringTable.Resolve(-1070118989)
        Me.DetailTab.UseVisualStyleBackColor = True
        Me.HistoryList.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.HistoryList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
        Me.HistoryList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HistoryList.FullRowSelect = True
        Me.HistoryList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HistoryList.Location = New System.Drawing.Point(13, 15)
        Me.HistoryList.MultiSelect = False
        Me.HistoryList.Name = StringTable.Resolve(-1070119007)
        Me.HistoryList.Size = New System.Drawing.Size(684, 91)
        Me.HistoryList.TabIndex = 4
        Me.HistoryList.UseCompatibleStateImageBehavior = False
        Me.HistoryList.View = System.Windows.Forms.View.Details
        Me.ImageList59.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070118958)), System.Windows.Forms.ImageListStreamer)
        Me.ImageList59.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList59.Images.SetKeyName(0, StringTable.Resolve(-1070118914))
        Me.ImageList59.Images.SetKeyName(1, StringTable.Resolve(-1070118943))
        Me.ImageList59.Images.SetKeyName(2, StringTable.Resolve(-1070119406))
        Me.ImageList59.Images.SetKeyName(3, StringTable.Resolve(-1070119421))
        Me.ImageList59.Images.SetKeyName(4, StringTable.Resolve(-1070119383))
        Me.ImageList59.Images.SetKeyName(5, StringTable.Resolve(-1070119331))
        Me.ImageList59.Images.SetKeyName(6, StringTable.Resolve(-1070119346))
        Me.ImageList59.Images.SetKeyName(7, StringTable.Resolve(-1070119298))
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox37.Location = New System.Drawing.Point(638, 244)
        Me.CheckBox37.Name = StringTable.Resolve(-1070119328)
        Me.CheckBox37.Size = New System.Drawing.Size(61, 17)
        Me.CheckBox37.TabIndex = 30
        Me.CheckBox37.Tag = StringTable.Resolve(-1070179575)
        Me.CheckBox37.Text = StringTable.Resolve(-1070119280)
        Me.CheckBox37.UseVisualStyleBackColor = True
        Me.ComboBox26.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox26.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Location = New System.Drawing.Point(604, 182)
        Me.ComboBox26.Name = StringTable.Resolve(-1070119281)
        Me.ComboBox26.NotNull = True
        Me.ComboBox26.PrimaryKey = False
        Me.ComboBox26.SearchKey = False
        Me.ComboBox26.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox26.TabIndex = 21
        Me.ComboBox26.Tag = StringTable.Resolve(-1070119247)
        Me.ComboBox26.ValueMember = StringTable.Resolve(-1070170979)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(543, 185)
        Me.Label27.Name = StringTable.Resolve(-1070168559)
        Me.Label27.Size = New System.Drawing.Size(32, 13)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = StringTable.Resolve(-1070119251)
        Me.DateBox25.DateValue = StringTable.Resolve(-1070105872)
        Me.DateBox25.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBox25.Location = New System.Drawing.Point(604, 130)
        Me.DateBox25.Name = StringTable.Resolve(-1070169790)
        Me.DateBox25.NotNull = False
        Me.DateBox25.NumericValue = StringTable.Resolve(-1070105887)
        Me.DateBox25.PrimaryKey = False
        Me.DateBox25.SearchKey = False
        Me.DateBox25.Size = New System.Drawing.Size(95, 20)
        Me.DateBox25.TabIndex = 12
        Me.DateBox25.Tag = StringTable.Resolve(-1070170998)
        Me.DateBox25.Value = New Date(2007, 7, 3, 0, 0, 0, 0)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(601, 106)
        Me.Label24.Name = StringTable.Resolve(-1070168448)
        Me.Label24.Size = New System.Drawing.Size(80, 13)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = StringTable.Resolve(-1070119207)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 185)
        Me.Label22.Name = StringTable.Resolve(-1070168149)
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = StringTable.Resolve(-1070119217)
        Me.ComboBox23.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBox23.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(135, 182)
        Me.ComboBox23.Name = StringTable.Resolve(-1070119173)
        Me.ComboBox23.NotNull = True
        Me.ComboBox23.PrimaryKey = False
        Me.ComboBox23.SearchKey = False
        Me.ComboBox23.Size = New System.Drawing.Size(105, 21)
        Me.ComboBox23.TabIndex = 16
        Me.ComboBox23.Tag = StringTable.Resolve(-1070119187)
        Me.ComboBox23.ValueMember = StringTable.Resolve(-1070170979)
        Me.TextBox05.Location = New System.Drawing.Point(348, 182)
        Me.TextBox05.Name = StringTable.Resolve(-1070120679)
        Me.TextBox05.NotNull = True
        Me.TextBox05.PrimaryKey = False
        Me.TextBox05.SearchKey = True
        Me.TextBox05.Size = New System.Drawing.Size(145, 20)
        Me.TextBox05.TabIndex = 18
        Me.TextBox05.Table = Nothing
        Me.TextBox05.Tag = StringTable.Resolve(-1070170908)
        Me.NumberBox03.AllowNegative = False
        Me.NumberBox03.AutoIncrement = False
        Me.NumberBox03.DecimalLength = 0
        Me.NumberBox03.FormatThousand = False
        Me.NumberBox03.IntegerLength = 0
        Me.NumberBox03.Location = New System.Drawing.Point(135, 25)
        Me.NumberBox03.Multiline = True
        Me.NumberBox03.Name = StringTable.Resolve(-1070169959)
        Me.NumberBox03.NotNull = True
        Me.NumberBox03.Number = 0.0R
        Me.NumberBox03.PrimaryKey = True
        Me.NumberBox03.SearchKey = False
        Me.NumberBox03.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox03.TabIndex = 1
        Me.NumberBox03.Table = Nothing
        Me.NumberBox03.Tag = StringTable.Resolve(-1070170979)
        Me.NumberBox03.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox03.Value = StringTable.Resolve(-1070177876)
        Me.Label04.AutoSize = True
        Me.Label04.Location = New System.Drawing.Point(245, 185)
        Me.Label04.Name = StringTable.Resolve(-1070168234)
        Me.Label04.Size = New System.Drawing.Size(76, 13)
        Me.Label04.TabIndex = 17
        Me.Label04.Text = StringTable.Resolve(-1070119449)
        Me.TextBox18.Location = New System.Drawing.Point(135, 51)
        Me.TextBox18.Name = StringTable.Resolve(-1070120694)
        Me.TextBox18.NotNull = True
        Me.TextBox18.PrimaryKey = False
        Me.TextBox18.SearchKey = True
        Me.TextBox18.Size = New System.Drawing.Size(564, 20)
        Me.TextBox18.TabIndex = 5
        Me.TextBox18.Table = Nothing
        Me.TextBox18.Tag = StringTable.Resolve(-1070161186)
        Me.TextBox16.Location = New System.Drawing.Point(135, 242)
        Me.TextBox16.Name = StringTable.Resolve(-1070120645)
        Me.TextBox16.NotNull = False
        Me.TextBox16.PrimaryKey = False
        Me.TextBox16.SearchKey = False
        Me.TextBox16.Size = New System.Drawing.Size(185, 20)
        Me.TextBox16.TabIndex = 27
        Me.TextBox16.Table = Nothing
        Me.TextBox16.Tag = StringTable.Resolve(-1070159017)
        Me.TextBox08.Location = New System.Drawing.Point(435, 212)
        Me.TextBox08.Name = StringTable.Resolve(-1070120660)
        Me.TextBox08.NotNull = False
        Me.TextBox08.PrimaryKey = False
        Me.TextBox08.SearchKey = False
        Me.TextBox08.Size = New System.Drawing.Size(185, 20)
        Me.TextBox08.TabIndex = 25
        Me.TextBox08.Table = Nothing
        Me.TextBox08.Tag = StringTable.Resolve(-1070120610)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(345, 245)
        Me.Label15.Name = StringTable.Resolve(-1070168515)
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = StringTable.Resolve(-1070120632)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 54)
        Me.Label21.Name = StringTable.Resolve(-1070170037)
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = StringTable.Resolve(-1070120636)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 245)
        Me.Label17.Name = StringTable.Resolve(-1070168424)
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = StringTable.Resolve(-1070120590)
        Me.Label09.AutoSize = True
        Me.Label09.Location = New System.Drawing.Point(345, 215)
        Me.Label09.Name = StringTable.Resolve(-1070169816)
        Me.Label09.Size = New System.Drawing.Size(47, 13)
        Me.Label09.TabIndex = 24
        Me.Label09.Text = StringTable.Resolve(-1070120596)
        Me.TextBox07.Location = New System.Drawing.Point(435, 242)
        Me.TextBox07.Name = StringTable.Resolve(-1070120548)
        Me.TextBox07.NotNull = False
        Me.TextBox07.PrimaryKey = False
        Me.TextBox07.SearchKey = False
        Me.TextBox07.Size = New System.Drawing.Size(185, 20)
        Me.TextBox07.TabIndex = 29
        Me.TextBox07.Table = Nothing
        Me.TextBox07.Tag = StringTable.Resolve(-1070158978)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 80)
        Me.Label20.Name = StringTable.Resolve(-1070169743)
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = StringTable.Resolve(-1070120563)
        Me.TextBox10.Location = New System.Drawing.Point(135, 212)
        Me.TextBox10.Name = StringTable.Resolve(-1070120520)
        Me.TextBox10.NotNull = False
        Me.TextBox10.PrimaryKey = False
        Me.TextBox10.SearchKey = False
        Me.TextBox10.Size = New System.Drawing.Size(185, 20)
        Me.TextBox10.TabIndex = 23
        Me.TextBox10.Table = Nothing
        Me.TextBox10.Tag = StringTable.Resolve(-1070159071)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 159)
        Me.Label13.Name = StringTable.Resolve(-1070120534)
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = StringTable.Resolve(-1070119894)
        Me.TextBox19.Location = New System.Drawing.Point(135, 77)
        Me.TextBox19.Name = StringTable.Resolve(-1070120488)
        Me.TextBox19.NotNull = True
        Me.TextBox19.PrimaryKey = False
        Me.TextBox19.SearchKey = True
        Me.TextBox19.Size = New System.Drawing.Size(564, 20)
        Me.TextBox19.TabIndex = 6
        Me.TextBox19.Table = Nothing
        Me.TextBox19.Tag = StringTable.Resolve(-1070161204)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 215)
        Me.Label11.Name = StringTable.Resolve(-1070120503)
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = StringTable.Resolve(-1070120505)
        Me.TextBox12.Location = New System.Drawing.Point(135, 156)
        Me.TextBox12.Name = StringTable.Resolve(-1070120458)
        Me.TextBox12.NotNull = False
        Me.TextBox12.PrimaryKey = False
        Me.TextBox12.SearchKey = True
        Me.TextBox12.Size = New System.Drawing.Size(564, 20)
        Me.TextBox12.TabIndex = 14
        Me.TextBox12.Table = Nothing
        Me.TextBox12.Tag = StringTable.Resolve(-1070161209)
        Me.EditButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.EditButton.Image = CType(ImageResources.GetImage28(), System.Drawing.Image)
        Me.EditButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EditButton.Location = New System.Drawing.Point(260, 521)
        Me.EditButton.Name = StringTable.Resolve(-1070120473)
        Me.EditButton.Size = New System.Drawing.Size(85, 24)
        Me.EditButton.TabIndex = 5
        Me.EditButton.Text = StringTable.Resolve(-1070120952)
        Me.EditButton.UseVisualStyleBackColor = True
        Me.ListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.EditMenuItem, Me.DeleteMenuItem, Me.ExportMenuItem, Me.PrintMenuItem, Me.RefreshMenuItem, Me.SaveMenuItem})
        Me.ListContextMenu.Name = StringTable.Resolve(-1070120954)
        Me.ListContextMenu.Size = New System.Drawing.Size(200, 158)
        Me.AddMenuItem.Image = CType(ImageResources.GetImage13(), System.Drawing.Image)
        Me.AddMenuItem.Name = StringTable.Resolve(-1070120906)
        Me.AddMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AddMenuItem.Tag = StringTable.Resolve(-1070178132)
        Me.AddMenuItem.Text = StringTable.Resolve(-1070165917)
        Me.EditMenuItem.Image = CType(ImageResources.GetImage11(), System.Drawing.Image)
        Me.EditMenuItem.Name = StringTable.Resolve(-1070120869)
        Me.EditMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EditMenuItem.Tag = StringTable.Resolve(-1070178140)
        Me.EditMenuItem.Text = StringTable.Resolve(-1070165609)
        Me.DeleteMenuItem.Image = CType(ImageResources.GetImage40(), System.Drawing.Image)
        Me.DeleteMenuItem.Name = StringTable.Resolve(-1070120896)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.DeleteMenuItem.Tag = StringTable.Resolve(-1070178084)
        Me.DeleteMenuItem.Text = StringTable.Resolve(-1070120843)
        Me.ExportMenuItem.Image = CType(ImageResources.GetImage47(), System.Drawing.Image)
        Me.ExportMenuItem.Name = StringTable.Resolve(-1070120859)
        Me.ExportMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ExportMenuItem.Tag = StringTable.Resolve(-1070178092)
        Me.ExportMenuItem.Text = StringTable.Resolve(-1070163295)
        Me.PrintMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseMenuItem, Me.HelpMenuItem, Me.SearchMenuItem})
        Me.PrintMenuItem.Image = CType(ImageResources.GetImage42(), System.Drawing.Image)
        Me.PrintMenuItem.Name = StringTable.Resolve(-1070120822)
        Me.PrintMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.PrintMenuItem.Tag = ""
        Me.PrintMenuItem.Text = StringTable.Resolve(-1070119069)
        Me.CloseMenuItem.Image = CType(ImageResources.GetImage47(), System.Drawing.Image)
        Me.CloseMenuItem.Name = StringTable.Resolve(-1070120769)
        Me.CloseMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.CloseMenuItem.Tag = StringTable.Resolve(-1070178100)
        Me.CloseMenuItem.Text = StringTable.Resolve(-1070120793)
        Me.HelpMenuItem.Image = CType(ImageResources.GetImage13(), System.Drawing.Image)
        Me.HelpMenuItem.Name = StringTable.Resolve(-1070120748)
        Me.HelpMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.HelpMenuItem.Tag = StringTable.Resolve(-1070178108)
        Me.HelpMenuItem.Text = StringTable.Resolve(-1070165917)
        Me.SearchMenuItem.Image = CType(ImageResources.GetImage08(), System.Drawing.Image)
        Me.SearchMenuItem.Name = StringTable.Resolve(-1070120708)
        Me.SearchMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.SearchMenuItem.Tag = StringTable.Resolve(-1070178052)
        Me.SearchMenuItem.Text = StringTable.Resolve(-1070120732)
        Me.RefreshMenuItem.Image = CType(ImageResources.GetImage35(), System.Drawing.Image)
        Me.RefreshMenuItem.Name = StringTable.Resolve(-1070120173)
        Me.RefreshMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.RefreshMenuItem.Tag = StringTable.Resolve(-1070178060)
        Me.RefreshMenuItem.Text = StringTable.Resolve(-1070120136)
        Me.SaveMenuItem.Image = CType(ImageResources.GetImage09(), System.Drawing.Image)
        Me.SaveMenuItem.Name = StringTable.Resolve(-1070120160)
        Me.SaveMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SaveMenuItem.Tag = StringTable.Resolve(-1070177884)
        Me.SaveMenuItem.Text = StringTable.Resolve(-1070120107)
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.CancelButton.Image = CType(ImageResources.GetImage37(), System.Drawing.Image)
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(360, 521)
        Me.CancelButton.Name = StringTable.Resolve(-1070120078)
        Me.CancelButton.Size = New System.Drawing.Size(85, 24)
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = StringTable.Resolve(-1070120091)
        Me.CancelButton.UseVisualStyleBackColor = True
        Me.CancelButton.Visible = False
        Me.ClientSize = New System.Drawing.Size(765, 547)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.EditButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070120046)
        Me.PopupControl = Me.ListContextMenu
        Me.Text = StringTable.Resolve(-1070120049)
        Me.TipControl = Me.ToolTip58
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.EditButton, 0)
        Me.Controls.SetChildIndex(Me.CancelButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox02.ResumeLayout(False)
        Me.GroupBox02.PerformLayout()
        Me.TabControl38.ResumeLayout(False)
        Me.TabPage39.ResumeLayout(False)
        Me.TabPage39.PerformLayout()
        Me.TabPage44.ResumeLayout(False)
        Me.TabPage44.PerformLayout()
        Me.TabPage41.ResumeLayout(False)
        Me.TabPage41.PerformLayout()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage40.ResumeLayout(False)
        Me.TabPage40.PerformLayout()
        Me.TabPage60.ResumeLayout(False)
        Me.TabPage61.ResumeLayout(False)
        Me.TabPage62.ResumeLayout(False)
        Me.DetailTab.ResumeLayout(False)
        Me.ListContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
