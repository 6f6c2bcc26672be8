<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordDetailForm
    Inherits Digital.Forms.FrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordDetailForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NumberBox3 = New Digital.Controls.NumberBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.ComboBoxEx7 = New Digital.Controls.ComboBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ListView1 = New Digital.Controls.ListViewEx
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ListView2 = New Digital.Controls.ListViewEx
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ListView3 = New Digital.Controls.ListViewEx
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ListView4 = New Digital.Controls.ListViewEx
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ListView5 = New Digital.Controls.ListViewEx
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.ListView6 = New Digital.Controls.ListViewEx
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.PhotoBox = New System.Windows.Forms.PictureBox
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBoxEx9 = New Digital.Controls.ComboBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBoxEx8 = New Digital.Controls.ComboBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBoxEx6 = New Digital.Controls.ComboBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBoxEx5 = New Digital.Controls.ComboBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBoxEx4 = New Digital.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBoxEx3 = New Digital.Controls.ComboBoxEx
        Me.NumberBox2 = New Digital.Controls.NumberBox
        Me.ComboBoxEx2 = New Digital.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuButton = New System.Windows.Forms.Button
        Me.PopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PhotoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(838, 360)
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
        Me.GraphicLabel1.Size = New System.Drawing.Size(838, 15)
        Me.GraphicLabel1.Text = "Identification du decede"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Size = New System.Drawing.Size(838, 15)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.Size = New System.Drawing.Size(838, 360)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(745, 435)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(655, 435)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nr Prot."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(370, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Def Com"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(370, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Num Pratiche"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.NumberBox3)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx5)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx4)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Tab)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx3)
        Me.GroupBox1.Controls.Add(Me.NumberBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(813, 340)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Registro delle Inumazioni"
        '
        'NumberBox3
        '
        Me.NumberBox3.AllowNegative = False
        Me.NumberBox3.AutoIncrement = False
        Me.NumberBox3.DecimalLength = 0
        Me.NumberBox3.FormatThousand = False
        Me.NumberBox3.IntegerLength = 0
        Me.NumberBox3.Location = New System.Drawing.Point(725, 51)
        Me.NumberBox3.Multiline = True
        Me.NumberBox3.Name = "NumberBox3"
        Me.NumberBox3.NotNull = False
        Me.NumberBox3.Number = 0
        Me.NumberBox3.PrimaryKey = False
        Me.NumberBox3.SearchKey = True
        Me.NumberBox3.Size = New System.Drawing.Size(55, 20)
        Me.NumberBox3.TabIndex = 29
        Me.NumberBox3.Table = Nothing
        Me.NumberBox3.Tag = "NUMRINIU"
        Me.NumberBox3.Text = "0"
        Me.NumberBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox3.Value = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(722, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Num Reg"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(660, 162)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox1.TabIndex = 27
        Me.CheckBox1.Tag = "FLPERPET"
        Me.CheckBox1.Text = "A Perpetualita "
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(115, 133)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = True
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = True
        Me.TextBoxEx5.Size = New System.Drawing.Size(41, 20)
        Me.TextBoxEx5.TabIndex = 18
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "NUMEXT"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(470, 160)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = True
        Me.TextBoxEx4.Size = New System.Drawing.Size(180, 20)
        Me.TextBoxEx4.TabIndex = 26
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "LCONCES"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(370, 163)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Conces"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 160)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = True
        Me.TextBoxEx3.Size = New System.Drawing.Size(230, 20)
        Me.TextBoxEx3.TabIndex = 24
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "IDTOMB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Nr.Perpetua"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(225, 30)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(58, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Nr. Pratica"
        '
        'ComboBoxEx7
        '
        Me.ComboBoxEx7.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx7.DisplayMember = "IDTOMB"
        Me.ComboBoxEx7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx7.FormattingEnabled = True
        Me.ComboBoxEx7.Location = New System.Drawing.Point(470, 132)
        Me.ComboBoxEx7.Name = "ComboBoxEx7"
        Me.ComboBoxEx7.NotNull = True
        Me.ComboBoxEx7.PrimaryKey = False
        Me.ComboBoxEx7.SearchKey = False
        Me.ComboBoxEx7.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx7.TabIndex = 22
        Me.ComboBoxEx7.Tag = "CDAREA"
        Me.ComboBoxEx7.ValueMember = "NRPROT"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(370, 135)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Tipo di Elem Illum"
        '
        'Tab
        '
        Me.Tab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage5)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.TabPage7)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.ImageList = Me.TabImages
        Me.Tab.Location = New System.Drawing.Point(10, 185)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(758, 145)
        Me.Tab.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(750, 115)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Defunti"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Dynamic
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(5, 10)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(738, 100)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListView2)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(750, 115)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Manufatto Tombe"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Dynamic
        Me.ListView2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.Location = New System.Drawing.Point(5, 10)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(738, 100)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListView3)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(750, 115)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Riesumazioni"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListView3
        '
        Me.ListView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Dynamic
        Me.ListView3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView3.Location = New System.Drawing.Point(5, 10)
        Me.ListView3.MultiSelect = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(738, 100)
        Me.ListView3.TabIndex = 3
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ListView4)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(750, 115)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Esumazioni"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ListView4
        '
        Me.ListView4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView4.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Dynamic
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView4.Location = New System.Drawing.Point(5, 10)
        Me.ListView4.MultiSelect = False
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(738, 100)
        Me.ListView4.TabIndex = 4
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ListView5)
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(4, 26)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(750, 115)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Traslazioni"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ListView5
        '
        Me.ListView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView5.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Dynamic
        Me.ListView5.FullRowSelect = True
        Me.ListView5.GridLines = True
        Me.ListView5.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView5.Location = New System.Drawing.Point(5, 10)
        Me.ListView5.MultiSelect = False
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(738, 100)
        Me.ListView5.TabIndex = 2
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.ListView6)
        Me.TabPage7.ImageIndex = 3
        Me.TabPage7.Location = New System.Drawing.Point(4, 26)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(750, 115)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TI Targa Information"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ListView6
        '
        Me.ListView6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView6.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Dynamic
        Me.ListView6.FullRowSelect = True
        Me.ListView6.GridLines = True
        Me.ListView6.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView6.Location = New System.Drawing.Point(5, 10)
        Me.ListView6.MultiSelect = False
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(738, 100)
        Me.ListView6.TabIndex = 3
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.PhotoBox)
        Me.TabPage4.Controls.Add(Me.TextBoxEx1)
        Me.TabPage4.Controls.Add(Me.BrowseButton)
        Me.TabPage4.Controls.Add(Me.TextBoxEx2)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.ImageIndex = 4
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(750, 115)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Foto e Note"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 20)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Note"
        '
        'PhotoBox
        '
        Me.PhotoBox.Location = New System.Drawing.Point(575, 10)
        Me.PhotoBox.Name = "PhotoBox"
        Me.PhotoBox.Size = New System.Drawing.Size(125, 95)
        Me.PhotoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PhotoBox.TabIndex = 32
        Me.PhotoBox.TabStop = False
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(50, 85)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(415, 20)
        Me.TextBoxEx1.TabIndex = 31
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "PHTOMB"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetImage02()
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(470, 83)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(90, 23)
        Me.BrowseButton.TabIndex = 30
        Me.BrowseButton.Text = "Cerca"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(50, 10)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(510, 65)
        Me.TextBoxEx2.TabIndex = 1
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "TXBASE"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 20)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Note"
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject("TabImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, "")
        Me.TabImages.Images.SetKeyName(1, "")
        Me.TabImages.Images.SetKeyName(2, "")
        Me.TabImages.Images.SetKeyName(3, "")
        Me.TabImages.Images.SetKeyName(4, "")
        Me.TabImages.Images.SetKeyName(5, "")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Num Ext"
        '
        'ComboBoxEx9
        '
        Me.ComboBoxEx9.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx9.DisplayMember = "IDTOMB"
        Me.ComboBoxEx9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx9.FormattingEnabled = True
        Me.ComboBoxEx9.Location = New System.Drawing.Point(250, 132)
        Me.ComboBoxEx9.Name = "ComboBoxEx9"
        Me.ComboBoxEx9.NotNull = True
        Me.ComboBoxEx9.PrimaryKey = False
        Me.ComboBoxEx9.SearchKey = False
        Me.ComboBoxEx9.Size = New System.Drawing.Size(95, 21)
        Me.ComboBoxEx9.TabIndex = 20
        Me.ComboBoxEx9.Tag = "CDTIPELE"
        Me.ComboBoxEx9.ValueMember = "NRPROT"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(162, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Tipo"
        '
        'ComboBoxEx8
        '
        Me.ComboBoxEx8.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx8.DisplayMember = "IDTOMB"
        Me.ComboBoxEx8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx8.FormattingEnabled = True
        Me.ComboBoxEx8.Location = New System.Drawing.Point(470, 105)
        Me.ComboBoxEx8.Name = "ComboBoxEx8"
        Me.ComboBoxEx8.NotNull = True
        Me.ComboBoxEx8.PrimaryKey = False
        Me.ComboBoxEx8.SearchKey = True
        Me.ComboBoxEx8.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx8.TabIndex = 16
        Me.ComboBoxEx8.Tag = "TIPOTOM"
        Me.ComboBoxEx8.ValueMember = "NRPROT"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(370, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Tip Tomb"
        '
        'ComboBoxEx6
        '
        Me.ComboBoxEx6.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx6.DisplayMember = "IDTOMB"
        Me.ComboBoxEx6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx6.FormattingEnabled = True
        Me.ComboBoxEx6.Location = New System.Drawing.Point(115, 105)
        Me.ComboBoxEx6.Name = "ComboBoxEx6"
        Me.ComboBoxEx6.NotNull = True
        Me.ComboBoxEx6.PrimaryKey = False
        Me.ComboBoxEx6.SearchKey = True
        Me.ComboBoxEx6.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx6.TabIndex = 14
        Me.ComboBoxEx6.Tag = "CDTOMB"
        Me.ComboBoxEx6.ValueMember = "NRPROT"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Cod Tomba"
        '
        'ComboBoxEx5
        '
        Me.ComboBoxEx5.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx5.DisplayMember = "IDTOMB"
        Me.ComboBoxEx5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx5.FormattingEnabled = True
        Me.ComboBoxEx5.Location = New System.Drawing.Point(470, 78)
        Me.ComboBoxEx5.Name = "ComboBoxEx5"
        Me.ComboBoxEx5.NotNull = True
        Me.ComboBoxEx5.PrimaryKey = False
        Me.ComboBoxEx5.SearchKey = True
        Me.ComboBoxEx5.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx5.TabIndex = 12
        Me.ComboBoxEx5.Tag = "CDTAFOS"
        Me.ComboBoxEx5.ValueMember = "NRPROT"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(370, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "CD TAFOS"
        '
        'ComboBoxEx4
        '
        Me.ComboBoxEx4.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx4.DisplayMember = "IDTOMB"
        Me.ComboBoxEx4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx4.FormattingEnabled = True
        Me.ComboBoxEx4.Location = New System.Drawing.Point(115, 78)
        Me.ComboBoxEx4.Name = "ComboBoxEx4"
        Me.ComboBoxEx4.NotNull = True
        Me.ComboBoxEx4.PrimaryKey = False
        Me.ComboBoxEx4.SearchKey = True
        Me.ComboBoxEx4.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx4.TabIndex = 10
        Me.ComboBoxEx4.Tag = "CDLOCA"
        Me.ComboBoxEx4.ValueMember = "NRPROT"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Cod Locali"
        '
        'ComboBoxEx3
        '
        Me.ComboBoxEx3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx3.DisplayMember = "IDTOMB"
        Me.ComboBoxEx3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx3.FormattingEnabled = True
        Me.ComboBoxEx3.Location = New System.Drawing.Point(470, 51)
        Me.ComboBoxEx3.Name = "ComboBoxEx3"
        Me.ComboBoxEx3.NotNull = True
        Me.ComboBoxEx3.PrimaryKey = False
        Me.ComboBoxEx3.SearchKey = True
        Me.ComboBoxEx3.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx3.TabIndex = 8
        Me.ComboBoxEx3.Tag = "DSLIONA"
        Me.ComboBoxEx3.ValueMember = "NRPROT"
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(290, 25)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = "NumberBox2"
        Me.NumberBox2.NotNull = True
        Me.NumberBox2.Number = 0
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = True
        Me.NumberBox2.Size = New System.Drawing.Size(55, 20)
        Me.NumberBox2.TabIndex = 3
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = "NRREGISTR"
        Me.NumberBox2.Text = "0"
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = "0"
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx2.DisplayMember = "CDSTEFA"
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.Location = New System.Drawing.Point(115, 51)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.NotNull = True
        Me.ComboBoxEx2.PrimaryKey = False
        Me.ComboBoxEx2.SearchKey = True
        Me.ComboBoxEx2.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx2.TabIndex = 6
        Me.ComboBoxEx2.Tag = "CDSTEFA"
        Me.ComboBoxEx2.ValueMember = "NRPROT"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Sezione"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx1.DisplayMember = "IDC"
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(470, 25)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.NotNull = True
        Me.ComboBoxEx1.PrimaryKey = False
        Me.ComboBoxEx1.SearchKey = True
        Me.ComboBoxEx1.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxEx1.TabIndex = 5
        Me.ComboBoxEx1.Tag = "IDC"
        Me.ComboBoxEx1.ValueMember = "NRPROT"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(115, 25)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "NRPROT"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'MenuButton
        '
        Me.MenuButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MenuButton.Image = ImageResources.GetImage28()
        Me.MenuButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MenuButton.Location = New System.Drawing.Point(300, 430)
        Me.MenuButton.Name = "MenuButton"
        Me.MenuButton.Size = New System.Drawing.Size(85, 24)
        Me.MenuButton.TabIndex = 12
        Me.MenuButton.Text = "Scheda"
        Me.MenuButton.UseVisualStyleBackColor = True
        '
        'PopupMenu
        '
        Me.PopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMenuItem1, Me.PopupMenuItem2, Me.PopupMenuItem3})
        Me.PopupMenu.Name = "PopupMenu"
        Me.PopupMenu.Size = New System.Drawing.Size(142, 70)
        '
        'PopupMenuItem1
        '
        Me.PopupMenuItem1.Image = ImageResources.GetImage11()
        Me.PopupMenuItem1.Name = "PopupMenuItem1"
        Me.PopupMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.PopupMenuItem1.Tag = "1"
        Me.PopupMenuItem1.Text = "Defunti"
        '
        'PopupMenuItem2
        '
        Me.PopupMenuItem2.Image = ImageResources.GetImage13()
        Me.PopupMenuItem2.Name = "PopupMenuItem2"
        Me.PopupMenuItem2.Size = New System.Drawing.Size(141, 22)
        Me.PopupMenuItem2.Tag = "2"
        Me.PopupMenuItem2.Text = "Manufatto Tombe"
        '
        'PopupMenuItem3
        '
        Me.PopupMenuItem3.Image = ImageResources.GetImage47()
        Me.PopupMenuItem3.Name = "PopupMenuItem3"
        Me.PopupMenuItem3.Size = New System.Drawing.Size(141, 22)
        Me.PopupMenuItem3.Tag = "3"
        Me.PopupMenuItem3.Text = "Immagini"
        '
        'RecordDetailForm
        '
        Me.ClientSize = New System.Drawing.Size(838, 461)
        Me.Controls.Add(Me.MenuButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RecordDetailForm"
        Me.PopupControl = Me.PopupMenu
        Me.Text = "Identificazione Defunto"
        Me.TipControl = Me.Tip
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.MenuButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PhotoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx5 As Digital.Controls.ComboBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx4 As Digital.Controls.ComboBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx3 As Digital.Controls.ComboBoxEx
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx9 As Digital.Controls.ComboBoxEx
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx8 As Digital.Controls.ComboBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx7 As Digital.Controls.ComboBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx6 As Digital.Controls.ComboBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
    Friend WithEvents ListView3 As Digital.Controls.ListViewEx
    Friend WithEvents ListView4 As Digital.Controls.ListViewEx
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PhotoBox As System.Windows.Forms.PictureBox
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Friend WithEvents Tip As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumberBox3 As Digital.Controls.NumberBox
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ListView5 As Digital.Controls.ListViewEx
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents ListView6 As Digital.Controls.ListViewEx
    Friend WithEvents MenuButton As System.Windows.Forms.Button
    Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
