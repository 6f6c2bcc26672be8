<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailForm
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBoxEx2 = New Digital.Controls.ComboBoxEx
        Me.DropDownEx1 = New Digital.Controls.DropDownEx
        Me.NumberBox2 = New Digital.Controls.NumberBox
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.ComboBoxEx3 = New Digital.Controls.ComboBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.DateBox3 = New Digital.Controls.DateBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ListView1 = New Digital.Controls.ListViewEx
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ListView2 = New Digital.Controls.ListViewEx
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(816, 407)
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
        Me.GraphicLabel1.Size = New System.Drawing.Size(816, 15)
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070115264)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 462)
        Me.GraphicLabel2.Size = New System.Drawing.Size(816, 15)
        Me.GraphicLabel2.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.TabControl1)
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.Size = New System.Drawing.Size(816, 407)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(725, 482)
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(635, 482)
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 482)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(20, 30)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = StringTable.Resolve(-1070168874)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 80)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = StringTable.Resolve(-1070273462)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 107)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = StringTable.Resolve(-1070273423)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DropDownEx1)
        Me.GroupBox1.Controls.Add(Me.NumberBox2)
        Me.GroupBox1.Controls.Add(Me.DateBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.DateBox3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.DateBox2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = StringTable.Resolve(-1070168893)
        Me.GroupBox1.Size = New System.Drawing.Size(791, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringTable.Resolve(-1070273433)
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.ComboBoxEx2.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.Location = New System.Drawing.Point(125, 77)
        Me.ComboBoxEx2.Name = StringTable.Resolve(-1070106380)
        Me.ComboBoxEx2.NotNull = True
        Me.ComboBoxEx2.PrimaryKey = False
        Me.ComboBoxEx2.SearchKey = True
        Me.ComboBoxEx2.Size = New System.Drawing.Size(170, 21)
        Me.ComboBoxEx2.TabIndex = 7
        Me.ComboBoxEx2.Tag = StringTable.Resolve(-1070273408)
        Me.ComboBoxEx2.ValueMember = StringTable.Resolve(-1070170979)
        '
        'DropDownEx1
        '
        Me.DropDownEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.DropDownEx1.DisplayMember = StringTable.Resolve(-1070154925)
        Me.DropDownEx1.FormattingEnabled = True
        Me.DropDownEx1.Location = New System.Drawing.Point(330, 25)
        Me.DropDownEx1.LookupMember = StringTable.Resolve(-1070154925)
        Me.DropDownEx1.MinSearchLength = 1
        Me.DropDownEx1.Name = StringTable.Resolve(-1070105778)
        Me.DropDownEx1.NotNull = True
        Me.DropDownEx1.PrimaryKey = False
        Me.DropDownEx1.SearchKey = True
        Me.DropDownEx1.Size = New System.Drawing.Size(250, 21)
        Me.DropDownEx1.TabIndex = 3
        Me.DropDownEx1.TableName = StringTable.Resolve(-1070170057)
        Me.DropDownEx1.Tag = StringTable.Resolve(-1070326600)
        Me.DropDownEx1.ValueMember = StringTable.Resolve(-1070170979)
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(125, 51)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = StringTable.Resolve(-1070113907)
        Me.NumberBox2.NotNull = True
        Me.NumberBox2.Number = 0
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = True
        Me.NumberBox2.Size = New System.Drawing.Size(60, 20)
        Me.NumberBox2.TabIndex = 5
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = StringTable.Resolve(-1070273353)
        Me.NumberBox2.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = StringTable.Resolve(-1070177876)
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = StringTable.Resolve(-1070102812)
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox1.Location = New System.Drawing.Point(480, 51)
        Me.DateBox1.Name = StringTable.Resolve(-1070169790)
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = StringTable.Resolve(-1070104299)
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(100, 20)
        Me.DateBox1.TabIndex = 11
        Me.DateBox1.Tag = StringTable.Resolve(-1070159587)
        Me.DateBox1.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'ComboBoxEx3
        '
        Me.ComboBoxEx3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.ComboBoxEx3.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ComboBoxEx3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx3.FormattingEnabled = True
        Me.ComboBoxEx3.Location = New System.Drawing.Point(125, 104)
        Me.ComboBoxEx3.Name = StringTable.Resolve(-1070106051)
        Me.ComboBoxEx3.NotNull = True
        Me.ComboBoxEx3.PrimaryKey = False
        Me.ComboBoxEx3.SearchKey = True
        Me.ComboBoxEx3.Size = New System.Drawing.Size(170, 21)
        Me.ComboBoxEx3.TabIndex = 9
        Me.ComboBoxEx3.Tag = StringTable.Resolve(-1070273314)
        Me.ComboBoxEx3.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 54)
        Me.Label12.Name = StringTable.Resolve(-1070120534)
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = StringTable.Resolve(-1070164236)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(228, 29)
        Me.LinkLabel1.Name = StringTable.Resolve(-1070169637)
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = StringTable.Resolve(-1070169928)
        Me.LinkLabel1.Text = StringTable.Resolve(-1070326613)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 54)
        Me.Label5.Name = StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = StringTable.Resolve(-1070273340)
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(125, 25)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = StringTable.Resolve(-1070169959)
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(60, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = StringTable.Resolve(-1070170979)
        Me.NumberBox1.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = StringTable.Resolve(-1070177876)
        '
        'DateBox3
        '
        Me.DateBox3.DateValue = StringTable.Resolve(-1070102812)
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox3.Location = New System.Drawing.Point(480, 104)
        Me.DateBox3.Name = StringTable.Resolve(-1070168356)
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = StringTable.Resolve(-1070104299)
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(100, 20)
        Me.DateBox3.TabIndex = 15
        Me.DateBox3.Tag = StringTable.Resolve(-1070183446)
        Me.DateBox3.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(330, 80)
        Me.Label7.Name = StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = StringTable.Resolve(-1070273289)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = StringTable.Resolve(-1070102812)
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox2.Location = New System.Drawing.Point(480, 77)
        Me.DateBox2.Name = StringTable.Resolve(-1070169837)
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = StringTable.Resolve(-1070104299)
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(100, 20)
        Me.DateBox2.TabIndex = 13
        Me.DateBox2.Tag = StringTable.Resolve(-1070159614)
        Me.DateBox2.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(330, 107)
        Me.Label8.Name = StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = StringTable.Resolve(-1070129843)
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.OnlyNew
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(6, 11)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = StringTable.Resolve(-1070126602)
        Me.ListView1.Size = New System.Drawing.Size(771, 191)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(ImageResources.GetImage47(), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(210, 482)
        Me.Button1.Name = StringTable.Resolve(-1070084231)
        Me.Button1.Size = New System.Drawing.Size(125, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = StringTable.Resolve(-1070096436)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(ImageResources.GetImage42(), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(341, 482)
        Me.Button2.Name = StringTable.Resolve(-1070089389)
        Me.Button2.Size = New System.Drawing.Size(125, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = StringTable.Resolve(-1070126987)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ImageList = Me.TabImages
        Me.TabControl1.Location = New System.Drawing.Point(10, 160)
        Me.TabControl1.Name = StringTable.Resolve(-1070126652)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(791, 238)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = StringTable.Resolve(-1070109029)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(783, 208)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = StringTable.Resolve(-1070096436)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListView2)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = StringTable.Resolve(-1070108987)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(783, 208)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = StringTable.Resolve(-1070126987)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.OnlyNew
        Me.ListView2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.Location = New System.Drawing.Point(6, 11)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = StringTable.Resolve(-1070127064)
        Me.ListView2.Size = New System.Drawing.Size(771, 191)
        Me.ListView2.TabIndex = 1
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070118958)), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, StringTable.Resolve(-1070119331))
        Me.TabImages.Images.SetKeyName(1, StringTable.Resolve(-1070119346))
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = CType(ImageResources.GetImage18(), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(472, 482)
        Me.Button3.Name = StringTable.Resolve(-1070312856)
        Me.Button3.Size = New System.Drawing.Size(125, 24)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = StringTable.Resolve(-1070123894)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DetailForm
        '
        Me.ClientSize = New System.Drawing.Size(816, 508)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070272739)
        Me.Text = StringTable.Resolve(-1070163196)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.Button2, 0)
        Me.Controls.SetChildIndex(Me.Button3, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#Region " Form Base "
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx3 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DropDownEx1 As Digital.Controls.DropDownEx
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents Button3 As System.Windows.Forms.Button
#End Region
End Class
