<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeSearchForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeSearchForm))
        Me.MasterCtrl = New Dalsano.MasterControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TimeBox2 = New Digital.Controls.TimeBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateBox2 = New Digital.Controls.DateBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New Digital.Controls.ComboBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New Digital.Controls.ComboBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New Digital.Controls.ComboBoxEx()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New Digital.Controls.TextBoxEx()
        Me.DateBox1 = New Digital.Controls.DateBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New Digital.Controls.ListViewEx()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListView2 = New Digital.Controls.ListViewEx()
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(782, 444)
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
        Me.GraphicLabel1.Size = New System.Drawing.Size(782, 15)
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070106525)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 499)
        Me.GraphicLabel2.Size = New System.Drawing.Size(782, 15)
        Me.GraphicLabel2.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.Tab)
        Me.MainPanel.Controls.Add(Me.MasterCtrl)
        Me.MainPanel.Size = New System.Drawing.Size(782, 444)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(685, 519)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(595, 519)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 519)
        Me.GuideButton.TabIndex = 3
        '
        'MasterCtrl
        '
        Me.MasterCtrl.Location = New System.Drawing.Point(10, 3)
        Me.MasterCtrl.Name = StringTable.Resolve(-1070089407)
        Me.MasterCtrl.Size = New System.Drawing.Size(750, 200)
        Me.MasterCtrl.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = Global.Dalsano.ImageResources.GetImage43()
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(260, 519)
        Me.Button1.Name = StringTable.Resolve(-1070084231)
        Me.Button1.Size = New System.Drawing.Size(125, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = StringTable.Resolve(-1070127976)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 51)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = StringTable.Resolve(-1070103895)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TimeBox2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DateBox2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.DateBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = StringTable.Resolve(-1070168893)
        Me.GroupBox1.Size = New System.Drawing.Size(740, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringTable.Resolve(-1070103898)
        '
        'TimeBox2
        '
        Me.TimeBox2.Location = New System.Drawing.Point(661, 127)
        Me.TimeBox2.Name = StringTable.Resolve(-1070080740)
        Me.TimeBox2.Size = New System.Drawing.Size(57, 20)
        Me.TimeBox2.TabIndex = 20
        Me.TimeBox2.Tag = StringTable.Resolve(-1070103860)
        Me.TimeBox2.Value = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(569, 130)
        Me.Label9.Name = StringTable.Resolve(-1070168515)
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = StringTable.Resolve(-1070103823)
        '
        'DateBox2
        '
        Me.DateBox2.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox2.DateValue = ""
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox2.Location = New System.Drawing.Point(443, 127)
        Me.DateBox2.Name = StringTable.Resolve(-1070169837)
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = ""
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(100, 20)
        Me.DateBox2.TabIndex = 15
        Me.DateBox2.Tag = StringTable.Resolve(-1070103834)
        Me.DateBox2.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(345, 130)
        Me.Label8.Name = StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = StringTable.Resolve(-1070101236)
        '
        'ComboBox4
        '
        Me.ComboBox4.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Integer
        Me.ComboBox4.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(133, 127)
        Me.ComboBox4.Name = StringTable.Resolve(-1070168206)
        Me.ComboBox4.NotNull = False
        Me.ComboBox4.PrimaryKey = False
        Me.ComboBox4.SearchKey = True
        Me.ComboBox4.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox4.TabIndex = 13
        Me.ComboBox4.Tag = StringTable.Resolve(-1070101198)
        Me.ComboBox4.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 130)
        Me.Label7.Name = StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = StringTable.Resolve(-1070101203)
        '
        'ComboBox3
        '
        Me.ComboBox3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Integer
        Me.ComboBox3.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(133, 100)
        Me.ComboBox3.Name = StringTable.Resolve(-1070168179)
        Me.ComboBox3.NotNull = False
        Me.ComboBox3.PrimaryKey = False
        Me.ComboBox3.SearchKey = True
        Me.ComboBox3.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox3.TabIndex = 10
        Me.ComboBox3.Tag = StringTable.Resolve(-1070101155)
        Me.ComboBox3.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 103)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = StringTable.Resolve(-1070101179)
        '
        'CheckBox3
        '
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.Location = New System.Drawing.Point(567, 77)
        Me.CheckBox3.Name = StringTable.Resolve(-1070078917)
        Me.CheckBox3.Size = New System.Drawing.Size(149, 17)
        Me.CheckBox3.TabIndex = 18
        Me.CheckBox3.Tag = StringTable.Resolve(-1070101134)
        Me.CheckBox3.Text = StringTable.Resolve(-1070101091)
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Integer
        Me.ComboBox2.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(133, 48)
        Me.ComboBox2.Name = StringTable.Resolve(-1070169746)
        Me.ComboBox2.NotNull = False
        Me.ComboBox2.PrimaryKey = False
        Me.ComboBox2.SearchKey = True
        Me.ComboBox2.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox2.TabIndex = 4
        Me.ComboBox2.Tag = StringTable.Resolve(-1070101064)
        Me.ComboBox2.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CheckBox2
        '
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.Location = New System.Drawing.Point(567, 51)
        Me.CheckBox2.Name = StringTable.Resolve(-1070124009)
        Me.CheckBox2.Size = New System.Drawing.Size(149, 17)
        Me.CheckBox2.TabIndex = 17
        Me.CheckBox2.Tag = StringTable.Resolve(-1070101067)
        Me.CheckBox2.Text = StringTable.Resolve(-1070101032)
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Integer
        Me.ComboBox1.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(133, 22)
        Me.ComboBox1.Name = StringTable.Resolve(-1070170021)
        Me.ComboBox1.NotNull = True
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = True
        Me.ComboBox1.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Tag = StringTable.Resolve(-1070100999)
        Me.ComboBox1.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(345, 25)
        Me.Label6.Name = StringTable.Resolve(-1070168305)
        Me.Label6.Size = New System.Drawing.Size(120, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = StringTable.Resolve(-1070101002)
        '
        'CheckBox1
        '
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(567, 25)
        Me.CheckBox1.Name = StringTable.Resolve(-1070119328)
        Me.CheckBox1.Size = New System.Drawing.Size(149, 17)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.Tag = StringTable.Resolve(-1070101482)
        Me.CheckBox1.Text = StringTable.Resolve(-1070101497)
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(348, 100)
        Me.TextBoxEx2.Name = StringTable.Resolve(-1070120488)
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = True
        Me.TextBoxEx2.Size = New System.Drawing.Size(368, 20)
        Me.TextBoxEx2.TabIndex = 11
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = StringTable.Resolve(-1070101464)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(345, 77)
        Me.Label5.Name = StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = StringTable.Resolve(-1070101414)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(348, 48)
        Me.TextBoxEx1.Name = StringTable.Resolve(-1070120694)
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = StringTable.Resolve(-1070101428)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 77)
        Me.Label4.Name = StringTable.Resolve(-1070168149)
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = StringTable.Resolve(-1070101380)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(133, 74)
        Me.TextBox1.Name = StringTable.Resolve(-1070168304)
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = True
        Me.TextBox1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = StringTable.Resolve(-1070101401)
        '
        'DateBox1
        '
        Me.DateBox1.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox1.DateValue = ""
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox1.Location = New System.Drawing.Point(223, 74)
        Me.DateBox1.Name = StringTable.Resolve(-1070169790)
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = ""
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(100, 20)
        Me.DateBox1.TabIndex = 8
        Me.DateBox1.Tag = StringTable.Resolve(-1070101364)
        Me.DateBox1.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 25)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = StringTable.Resolve(-1070101326)
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = Global.Dalsano.ImageResources.GetImage42()
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(391, 519)
        Me.Button2.Name = StringTable.Resolve(-1070089389)
        Me.Button2.Size = New System.Drawing.Size(125, 24)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = StringTable.Resolve(-1070126987)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070118958)), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, StringTable.Resolve(-1070089436))
        Me.TabImages.Images.SetKeyName(1, StringTable.Resolve(-1070119346))
        Me.TabImages.Images.SetKeyName(2, StringTable.Resolve(-1070126912))
        '
        'Tab
        '
        Me.Tab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.ImageList = Me.TabImages
        Me.Tab.Location = New System.Drawing.Point(10, 209)
        Me.Tab.Name = StringTable.Resolve(-1070105710)
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(758, 221)
        Me.Tab.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = StringTable.Resolve(-1070109029)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(750, 191)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = StringTable.Resolve(-1070104329)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = StringTable.Resolve(-1070108987)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(750, 191)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = StringTable.Resolve(-1070127017)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.FormDocument
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 6)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = StringTable.Resolve(-1070126602)
        Me.ListView1.Size = New System.Drawing.Size(738, 179)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListView2)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = StringTable.Resolve(-1070119804)
        Me.TabPage3.Size = New System.Drawing.Size(750, 191)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = StringTable.Resolve(-1070126987)
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.FormDocument
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(6, 6)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = StringTable.Resolve(-1070127064)
        Me.ListView2.Size = New System.Drawing.Size(738, 179)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'CodeSearchForm
        '
        Me.ClientSize = New System.Drawing.Size(780, 550)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070101286)
        Me.Text = StringTable.Resolve(-1070101289)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.Button2, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MasterCtrl As MasterControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBox2 As Digital.Controls.ComboBoxEx
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TimeBox2 As Digital.Controls.TimeBox
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
End Class
