<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class YearTransferForm
  Inherits Digital.Forms.FrmGraphics

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(YearTransferForm))
    Me.SourceLabel = New System.Windows.Forms.Label
    Me.SourceGroup = New System.Windows.Forms.GroupBox
    Me.CopyCheckBox = New System.Windows.Forms.CheckBox
    Me.SourceCodeCombo = New Digital.Controls.ComboBoxEx
    Me.SourceYearLabel = New System.Windows.Forms.Label
    Me.SourceYearBox = New Digital.Controls.NumberBox
    Me.TargetGroup = New System.Windows.Forms.GroupBox
    Me.TargetCodeCombo = New Digital.Controls.ComboBoxEx
    Me.TargetYearLabel = New System.Windows.Forms.Label
    Me.TargetYearBox = New Digital.Controls.NumberBox
    Me.TargetCodeLabel = New System.Windows.Forms.Label
    Me.FirstTitleLabel = New System.Windows.Forms.Label
    Me.MainTabControl = New System.Windows.Forms.TabControl
    Me.FirstTabPage = New System.Windows.Forms.TabPage
    Me.SecondTabPage = New System.Windows.Forms.TabPage
    Me.SecondTabGroup = New System.Windows.Forms.GroupBox
    Me.SecondTabSourceBox = New Digital.Controls.NumberBox
    Me.SecondTabLabel = New System.Windows.Forms.Label
    Me.ThirdTabGroup = New System.Windows.Forms.GroupBox
    Me.ThirdTabCheckBox = New System.Windows.Forms.CheckBox
    Me.ThirdTabBox = New Digital.Controls.NumberBox
    Me.ThirdTabLabel = New System.Windows.Forms.Label
    Me.TitleLabel = New System.Windows.Forms.Label
    Me.ThirdTabPage = New System.Windows.Forms.TabPage
    Me.FourthTabGroup = New System.Windows.Forms.GroupBox
    Me.FourthTabBox = New Digital.Controls.NumberBox
    Me.FourthTabLabel = New System.Windows.Forms.Label
    Me.FifthTabGroup = New System.Windows.Forms.GroupBox
    Me.FifthTabCheckBox = New System.Windows.Forms.CheckBox
    Me.FifthTabBox = New Digital.Controls.NumberBox
    Me.FifthTabLabel = New System.Windows.Forms.Label
    Me.SixthTabLabel = New System.Windows.Forms.Label
    Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
    Me.SourceGroup.SuspendLayout()
    Me.TargetGroup.SuspendLayout()
    Me.MainTabControl.SuspendLayout()
    Me.FirstTabPage.SuspendLayout()
    Me.SecondTabPage.SuspendLayout()
    Me.SecondTabGroup.SuspendLayout()
    Me.ThirdTabGroup.SuspendLayout()
    Me.ThirdTabPage.SuspendLayout()
    Me.FourthTabGroup.SuspendLayout()
    Me.FifthTabGroup.SuspendLayout()
    Me.SuspendLayout()
    '
    'GraphicLabel1
    '
    Me.GraphicLabel1.TabIndex = 0
    Me.GraphicLabel1.Text = StringTable.Resolve(-1070078561)
    '
    'GraphicLabel2
    '
    Me.GraphicLabel2.TabIndex = 4
    '
    'GuideButton
    '
    Me.GuideButton.TabIndex = 5
    '
    'SourceLabel
    '
    Me.SourceLabel.AutoSize = True
    Me.SourceLabel.Location = New System.Drawing.Point(15, 25)
    Me.SourceLabel.Name = StringTable.Resolve(-1070168871)
    Me.SourceLabel.Size = New System.Drawing.Size(32, 13)
    Me.SourceLabel.TabIndex = 0
    Me.SourceLabel.Text = StringTable.Resolve(-1070133459)
    '
    'SourceGroup
    '
    Me.SourceGroup.Controls.Add(Me.CopyCheckBox)
    Me.SourceGroup.Controls.Add(Me.SourceCodeCombo)
    Me.SourceGroup.Controls.Add(Me.SourceYearLabel)
    Me.SourceGroup.Controls.Add(Me.SourceYearBox)
    Me.SourceGroup.Controls.Add(Me.SourceLabel)
    Me.SourceGroup.Location = New System.Drawing.Point(33, 45)
    Me.SourceGroup.Name = StringTable.Resolve(-1070168893)
    Me.SourceGroup.Size = New System.Drawing.Size(290, 121)
    Me.SourceGroup.TabIndex = 2
    Me.SourceGroup.TabStop = False
    Me.SourceGroup.Text = StringTable.Resolve(-1070078583)
    '
    'CopyCheckBox
    '
    Me.CopyCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.CopyCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CopyCheckBox.Location = New System.Drawing.Point(15, 85)
    Me.CopyCheckBox.Name = StringTable.Resolve(-1070119328)
    Me.CopyCheckBox.Size = New System.Drawing.Size(172, 24)
    Me.CopyCheckBox.TabIndex = 4
    Me.CopyCheckBox.Text = StringTable.Resolve(-1070078531)
    Me.CopyCheckBox.UseVisualStyleBackColor = True
    '
    'SourceCodeCombo
    '
    Me.SourceCodeCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
    Me.SourceCodeCombo.DisplayMember = StringTable.Resolve(-1070179558)
    Me.SourceCodeCombo.FormattingEnabled = True
    Me.SourceCodeCombo.Location = New System.Drawing.Point(78, 52)
    Me.SourceCodeCombo.Name = StringTable.Resolve(-1070170021)
    Me.SourceCodeCombo.NotNull = False
    Me.SourceCodeCombo.PrimaryKey = False
    Me.SourceCodeCombo.SearchKey = False
    Me.SourceCodeCombo.Size = New System.Drawing.Size(195, 21)
    Me.SourceCodeCombo.TabIndex = 3
    Me.SourceCodeCombo.ValueMember = StringTable.Resolve(-1070170979)
    '
    'SourceYearLabel
    '
    Me.SourceYearLabel.AutoSize = True
    Me.SourceYearLabel.Location = New System.Drawing.Point(15, 55)
    Me.SourceYearLabel.Name = StringTable.Resolve(-1070170037)
    Me.SourceYearLabel.Size = New System.Drawing.Size(44, 13)
    Me.SourceYearLabel.TabIndex = 2
    Me.SourceYearLabel.Text = StringTable.Resolve(-1070164442)
    '
    'SourceYearBox
    '
    Me.SourceYearBox.AllowNegative = False
    Me.SourceYearBox.AutoIncrement = False
    Me.SourceYearBox.DecimalLength = 0
    Me.SourceYearBox.FormatThousand = False
    Me.SourceYearBox.IntegerLength = 0
    Me.SourceYearBox.Location = New System.Drawing.Point(78, 22)
    Me.SourceYearBox.Multiline = True
    Me.SourceYearBox.Name = StringTable.Resolve(-1070169959)
    Me.SourceYearBox.NotNull = False
    Me.SourceYearBox.Number = 0.0R
    Me.SourceYearBox.PrimaryKey = False
    Me.SourceYearBox.SearchKey = False
    Me.SourceYearBox.Size = New System.Drawing.Size(63, 20)
    Me.SourceYearBox.TabIndex = 1
    Me.SourceYearBox.Table = Nothing
    Me.SourceYearBox.Text = StringTable.Resolve(-1070177876)
    Me.SourceYearBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.SourceYearBox.Value = StringTable.Resolve(-1070177876)
    '
    'TargetGroup
    '
    Me.TargetGroup.Controls.Add(Me.TargetCodeCombo)
    Me.TargetGroup.Controls.Add(Me.TargetYearLabel)
    Me.TargetGroup.Controls.Add(Me.TargetYearBox)
    Me.TargetGroup.Controls.Add(Me.TargetCodeLabel)
    Me.TargetGroup.ForeColor = System.Drawing.Color.Red
    Me.TargetGroup.Location = New System.Drawing.Point(335, 45)
    Me.TargetGroup.Name = StringTable.Resolve(-1070168106)
    Me.TargetGroup.Size = New System.Drawing.Size(290, 121)
    Me.TargetGroup.TabIndex = 3
    Me.TargetGroup.TabStop = False
    Me.TargetGroup.Text = StringTable.Resolve(-1070078512)
    '
    'TargetCodeCombo
    '
    Me.TargetCodeCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
    Me.TargetCodeCombo.DisplayMember = StringTable.Resolve(-1070179558)
    Me.TargetCodeCombo.FormattingEnabled = True
    Me.TargetCodeCombo.Location = New System.Drawing.Point(78, 52)
    Me.TargetCodeCombo.Name = StringTable.Resolve(-1070169746)
    Me.TargetCodeCombo.NotNull = False
    Me.TargetCodeCombo.PrimaryKey = False
    Me.TargetCodeCombo.SearchKey = False
    Me.TargetCodeCombo.Size = New System.Drawing.Size(195, 21)
    Me.TargetCodeCombo.TabIndex = 3
    Me.TargetCodeCombo.ValueMember = StringTable.Resolve(-1070170979)
    '
    'TargetYearLabel
    '
    Me.TargetYearLabel.AutoSize = True
    Me.TargetYearLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TargetYearLabel.Location = New System.Drawing.Point(15, 55)
    Me.TargetYearLabel.Name = StringTable.Resolve(-1070169743)
    Me.TargetYearLabel.Size = New System.Drawing.Size(44, 13)
    Me.TargetYearLabel.TabIndex = 2
    Me.TargetYearLabel.Text = StringTable.Resolve(-1070164442)
    '
    'TargetYearBox
    '
    Me.TargetYearBox.AllowNegative = False
    Me.TargetYearBox.AutoIncrement = False
    Me.TargetYearBox.DecimalLength = 0
    Me.TargetYearBox.FormatThousand = False
    Me.TargetYearBox.IntegerLength = 0
    Me.TargetYearBox.Location = New System.Drawing.Point(78, 22)
    Me.TargetYearBox.Multiline = True
    Me.TargetYearBox.Name = StringTable.Resolve(-1070113907)
    Me.TargetYearBox.NotNull = False
    Me.TargetYearBox.Number = 0.0R
    Me.TargetYearBox.PrimaryKey = False
    Me.TargetYearBox.SearchKey = False
    Me.TargetYearBox.Size = New System.Drawing.Size(63, 20)
    Me.TargetYearBox.TabIndex = 1
    Me.TargetYearBox.Table = Nothing
    Me.TargetYearBox.Text = StringTable.Resolve(-1070177876)
    Me.TargetYearBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TargetYearBox.Value = StringTable.Resolve(-1070177876)
    '
    'TargetCodeLabel
    '
    Me.TargetCodeLabel.AutoSize = True
    Me.TargetCodeLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TargetCodeLabel.Location = New System.Drawing.Point(15, 25)
    Me.TargetCodeLabel.Name = StringTable.Resolve(-1070168149)
    Me.TargetCodeLabel.Size = New System.Drawing.Size(32, 13)
    Me.TargetCodeLabel.TabIndex = 0
    Me.TargetCodeLabel.Text = StringTable.Resolve(-1070133459)
    '
    'FirstTitleLabel
    '
    Me.FirstTitleLabel.AutoSize = True
    Me.FirstTitleLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FirstTitleLabel.Location = New System.Drawing.Point(30, 20)
    Me.FirstTitleLabel.Name = StringTable.Resolve(-1070168234)
    Me.FirstTitleLabel.Size = New System.Drawing.Size(193, 13)
    Me.FirstTitleLabel.TabIndex = 1
    Me.FirstTitleLabel.Text = StringTable.Resolve(-1070078526)
    '
    'MainTabControl
    '
    Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MainTabControl.Appearance = System.Windows.Forms.TabAppearance.Buttons
    Me.MainTabControl.Controls.Add(Me.FirstTabPage)
    Me.MainTabControl.Controls.Add(Me.SecondTabPage)
    Me.MainTabControl.Controls.Add(Me.ThirdTabPage)
    Me.MainTabControl.ImageList = Me.TabImages
    Me.MainTabControl.Location = New System.Drawing.Point(3, 27)
    Me.MainTabControl.Name = StringTable.Resolve(-1070126652)
    Me.MainTabControl.SelectedIndex = 0
    Me.MainTabControl.Size = New System.Drawing.Size(752, 374)
    Me.MainTabControl.TabIndex = 8
    '
    'FirstTabPage
    '
    Me.FirstTabPage.Controls.Add(Me.TargetGroup)
    Me.FirstTabPage.Controls.Add(Me.FirstTitleLabel)
    Me.FirstTabPage.Controls.Add(Me.SourceGroup)
    Me.FirstTabPage.ImageIndex = 0
    Me.FirstTabPage.Location = New System.Drawing.Point(4, 26)
    Me.FirstTabPage.Name = StringTable.Resolve(-1070109029)
    Me.FirstTabPage.Padding = New System.Windows.Forms.Padding(3)
    Me.FirstTabPage.Size = New System.Drawing.Size(744, 344)
    Me.FirstTabPage.TabIndex = 0
    Me.FirstTabPage.Text = StringTable.Resolve(-1070165917)
    Me.FirstTabPage.UseVisualStyleBackColor = True
    '
    'SecondTabPage
    '
    Me.SecondTabPage.Controls.Add(Me.SecondTabGroup)
    Me.SecondTabPage.Controls.Add(Me.ThirdTabGroup)
    Me.SecondTabPage.Controls.Add(Me.TitleLabel)
    Me.SecondTabPage.ImageIndex = 1
    Me.SecondTabPage.Location = New System.Drawing.Point(4, 26)
    Me.SecondTabPage.Name = StringTable.Resolve(-1070108987)
    Me.SecondTabPage.Padding = New System.Windows.Forms.Padding(3)
    Me.SecondTabPage.Size = New System.Drawing.Size(744, 344)
    Me.SecondTabPage.TabIndex = 1
    Me.SecondTabPage.Text = StringTable.Resolve(-1070163295)
    Me.SecondTabPage.UseVisualStyleBackColor = True
    '
    'SecondTabGroup
    '
    Me.SecondTabGroup.Controls.Add(Me.SecondTabSourceBox)
    Me.SecondTabGroup.Controls.Add(Me.SecondTabLabel)
    Me.SecondTabGroup.ForeColor = System.Drawing.Color.Red
    Me.SecondTabGroup.Location = New System.Drawing.Point(335, 45)
    Me.SecondTabGroup.Name = StringTable.Resolve(-1070126586)
    Me.SecondTabGroup.Size = New System.Drawing.Size(290, 121)
    Me.SecondTabGroup.TabIndex = 5
    Me.SecondTabGroup.TabStop = False
    Me.SecondTabGroup.Text = StringTable.Resolve(-1070078512)
    '
    'SecondTabSourceBox
    '
    Me.SecondTabSourceBox.AllowNegative = False
    Me.SecondTabSourceBox.AutoIncrement = False
    Me.SecondTabSourceBox.DecimalLength = 0
    Me.SecondTabSourceBox.FormatThousand = False
    Me.SecondTabSourceBox.IntegerLength = 0
    Me.SecondTabSourceBox.Location = New System.Drawing.Point(78, 22)
    Me.SecondTabSourceBox.Multiline = True
    Me.SecondTabSourceBox.Name = StringTable.Resolve(-1070123700)
    Me.SecondTabSourceBox.NotNull = False
    Me.SecondTabSourceBox.Number = 0.0R
    Me.SecondTabSourceBox.PrimaryKey = False
    Me.SecondTabSourceBox.SearchKey = False
    Me.SecondTabSourceBox.Size = New System.Drawing.Size(63, 20)
    Me.SecondTabSourceBox.TabIndex = 1
    Me.SecondTabSourceBox.Table = Nothing
    Me.SecondTabSourceBox.Text = StringTable.Resolve(-1070177876)
    Me.SecondTabSourceBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.SecondTabSourceBox.Value = StringTable.Resolve(-1070177876)
    '
    'SecondTabLabel
    '
    Me.SecondTabLabel.AutoSize = True
    Me.SecondTabLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.SecondTabLabel.Location = New System.Drawing.Point(15, 25)
    Me.SecondTabLabel.Name = StringTable.Resolve(-1070168424)
    Me.SecondTabLabel.Size = New System.Drawing.Size(32, 13)
    Me.SecondTabLabel.TabIndex = 0
    Me.SecondTabLabel.Text = StringTable.Resolve(-1070133459)
    '
    'ThirdTabGroup
    '
    Me.ThirdTabGroup.Controls.Add(Me.ThirdTabCheckBox)
    Me.ThirdTabGroup.Controls.Add(Me.ThirdTabBox)
    Me.ThirdTabGroup.Controls.Add(Me.ThirdTabLabel)
    Me.ThirdTabGroup.Location = New System.Drawing.Point(33, 45)
    Me.ThirdTabGroup.Name = StringTable.Resolve(-1070126082)
    Me.ThirdTabGroup.Size = New System.Drawing.Size(290, 121)
    Me.ThirdTabGroup.TabIndex = 4
    Me.ThirdTabGroup.TabStop = False
    Me.ThirdTabGroup.Text = StringTable.Resolve(-1070078583)
    '
    'ThirdTabCheckBox
    '
    Me.ThirdTabCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ThirdTabCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ThirdTabCheckBox.Location = New System.Drawing.Point(15, 55)
    Me.ThirdTabCheckBox.Name = StringTable.Resolve(-1070124009)
    Me.ThirdTabCheckBox.Size = New System.Drawing.Size(172, 24)
    Me.ThirdTabCheckBox.TabIndex = 4
    Me.ThirdTabCheckBox.Text = StringTable.Resolve(-1070078531)
    Me.ThirdTabCheckBox.UseVisualStyleBackColor = True
    '
    'ThirdTabBox
    '
    Me.ThirdTabBox.AllowNegative = False
    Me.ThirdTabBox.AutoIncrement = False
    Me.ThirdTabBox.DecimalLength = 0
    Me.ThirdTabBox.FormatThousand = False
    Me.ThirdTabBox.IntegerLength = 0
    Me.ThirdTabBox.Location = New System.Drawing.Point(78, 22)
    Me.ThirdTabBox.Multiline = True
    Me.ThirdTabBox.Name = StringTable.Resolve(-1070123633)
    Me.ThirdTabBox.NotNull = False
    Me.ThirdTabBox.Number = 0.0R
    Me.ThirdTabBox.PrimaryKey = False
    Me.ThirdTabBox.SearchKey = False
    Me.ThirdTabBox.Size = New System.Drawing.Size(63, 20)
    Me.ThirdTabBox.TabIndex = 1
    Me.ThirdTabBox.Table = Nothing
    Me.ThirdTabBox.Text = StringTable.Resolve(-1070177876)
    Me.ThirdTabBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ThirdTabBox.Value = StringTable.Resolve(-1070177876)
    '
    'ThirdTabLabel
    '
    Me.ThirdTabLabel.AutoSize = True
    Me.ThirdTabLabel.Location = New System.Drawing.Point(15, 25)
    Me.ThirdTabLabel.Name = StringTable.Resolve(-1070168559)
    Me.ThirdTabLabel.Size = New System.Drawing.Size(32, 13)
    Me.ThirdTabLabel.TabIndex = 0
    Me.ThirdTabLabel.Text = StringTable.Resolve(-1070133459)
    '
    'TitleLabel
    '
    Me.TitleLabel.AutoSize = True
    Me.TitleLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TitleLabel.Location = New System.Drawing.Point(30, 20)
    Me.TitleLabel.Name = StringTable.Resolve(-1070168305)
    Me.TitleLabel.Size = New System.Drawing.Size(161, 13)
    Me.TitleLabel.TabIndex = 2
    Me.TitleLabel.Text = StringTable.Resolve(-1070078951)
    '
    'ThirdTabPage
    '
    Me.ThirdTabPage.Controls.Add(Me.FourthTabGroup)
    Me.ThirdTabPage.Controls.Add(Me.FifthTabGroup)
    Me.ThirdTabPage.Controls.Add(Me.SixthTabLabel)
    Me.ThirdTabPage.ImageIndex = 2
    Me.ThirdTabPage.Location = New System.Drawing.Point(4, 26)
    Me.ThirdTabPage.Name = StringTable.Resolve(-1070119804)
    Me.ThirdTabPage.Size = New System.Drawing.Size(744, 344)
    Me.ThirdTabPage.TabIndex = 2
    Me.ThirdTabPage.Text = StringTable.Resolve(-1070120136)
    Me.ThirdTabPage.UseVisualStyleBackColor = True
    '
    'FourthTabGroup
    '
    Me.FourthTabGroup.Controls.Add(Me.FourthTabBox)
    Me.FourthTabGroup.Controls.Add(Me.FourthTabLabel)
    Me.FourthTabGroup.ForeColor = System.Drawing.Color.Red
    Me.FourthTabGroup.Location = New System.Drawing.Point(335, 45)
    Me.FourthTabGroup.Name = StringTable.Resolve(-1070126861)
    Me.FourthTabGroup.Size = New System.Drawing.Size(290, 121)
    Me.FourthTabGroup.TabIndex = 6
    Me.FourthTabGroup.TabStop = False
    Me.FourthTabGroup.Text = StringTable.Resolve(-1070078512)
    '
    'FourthTabBox
    '
    Me.FourthTabBox.AllowNegative = False
    Me.FourthTabBox.AutoIncrement = False
    Me.FourthTabBox.DecimalLength = 0
    Me.FourthTabBox.FormatThousand = False
    Me.FourthTabBox.IntegerLength = 0
    Me.FourthTabBox.Location = New System.Drawing.Point(78, 22)
    Me.FourthTabBox.Multiline = True
    Me.FourthTabBox.Name = StringTable.Resolve(-1070134141)
    Me.FourthTabBox.NotNull = False
    Me.FourthTabBox.Number = 0.0R
    Me.FourthTabBox.PrimaryKey = False
    Me.FourthTabBox.SearchKey = False
    Me.FourthTabBox.Size = New System.Drawing.Size(63, 20)
    Me.FourthTabBox.TabIndex = 1
    Me.FourthTabBox.Table = Nothing
    Me.FourthTabBox.Text = StringTable.Resolve(-1070177876)
    Me.FourthTabBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.FourthTabBox.Value = StringTable.Resolve(-1070177876)
    '
    'FourthTabLabel
    '
    Me.FourthTabLabel.AutoSize = True
    Me.FourthTabLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.FourthTabLabel.Location = New System.Drawing.Point(15, 25)
    Me.FourthTabLabel.Name = StringTable.Resolve(-1070124025)
    Me.FourthTabLabel.Size = New System.Drawing.Size(32, 13)
    Me.FourthTabLabel.TabIndex = 0
    Me.FourthTabLabel.Text = StringTable.Resolve(-1070133459)
    '
    'FifthTabGroup
    '
    Me.FifthTabGroup.Controls.Add(Me.FifthTabCheckBox)
    Me.FifthTabGroup.Controls.Add(Me.FifthTabBox)
    Me.FifthTabGroup.Controls.Add(Me.FifthTabLabel)
    Me.FifthTabGroup.Location = New System.Drawing.Point(33, 45)
    Me.FifthTabGroup.Name = StringTable.Resolve(-1070126184)
    Me.FifthTabGroup.Size = New System.Drawing.Size(290, 121)
    Me.FifthTabGroup.TabIndex = 5
    Me.FifthTabGroup.TabStop = False
    Me.FifthTabGroup.Text = StringTable.Resolve(-1070078583)
    '
    'FifthTabCheckBox
    '
    Me.FifthTabCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.FifthTabCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
    Me.FifthTabCheckBox.Location = New System.Drawing.Point(15, 55)
    Me.FifthTabCheckBox.Name = StringTable.Resolve(-1070078917)
    Me.FifthTabCheckBox.Size = New System.Drawing.Size(172, 24)
    Me.FifthTabCheckBox.TabIndex = 4
    Me.FifthTabCheckBox.Text = StringTable.Resolve(-1070078531)
    Me.FifthTabCheckBox.UseVisualStyleBackColor = True
    '
    'FifthTabBox
    '
    Me.FifthTabBox.AllowNegative = False
    Me.FifthTabBox.AutoIncrement = False
    Me.FifthTabBox.DecimalLength = 0
    Me.FifthTabBox.FormatThousand = False
    Me.FifthTabBox.IntegerLength = 0
    Me.FifthTabBox.Location = New System.Drawing.Point(78, 22)
    Me.FifthTabBox.Multiline = True
    Me.FifthTabBox.Name = StringTable.Resolve(-1070134032)
    Me.FifthTabBox.NotNull = False
    Me.FifthTabBox.Number = 0.0R
    Me.FifthTabBox.PrimaryKey = False
    Me.FifthTabBox.SearchKey = False
    Me.FifthTabBox.Size = New System.Drawing.Size(63, 20)
    Me.FifthTabBox.TabIndex = 1
    Me.FifthTabBox.Table = Nothing
    Me.FifthTabBox.Text = StringTable.Resolve(-1070177876)
    Me.FifthTabBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.FifthTabBox.Value = StringTable.Resolve(-1070177876)
    '
    'FifthTabLabel
    '
    Me.FifthTabLabel.AutoSize = True
    Me.FifthTabLabel.Location = New System.Drawing.Point(15, 25)
    Me.FifthTabLabel.Name = StringTable.Resolve(-1070168515)
    Me.FifthTabLabel.Size = New System.Drawing.Size(32, 13)
    Me.FifthTabLabel.TabIndex = 0
    Me.FifthTabLabel.Text = StringTable.Resolve(-1070133459)
    '
    'SixthTabLabel
    '
    Me.SixthTabLabel.AutoSize = True
    Me.SixthTabLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SixthTabLabel.Location = New System.Drawing.Point(30, 20)
    Me.SixthTabLabel.Name = StringTable.Resolve(-1070168448)
    Me.SixthTabLabel.Size = New System.Drawing.Size(219, 13)
    Me.SixthTabLabel.TabIndex = 3
    Me.SixthTabLabel.Text = StringTable.Resolve(-1070078933)
    '
    'TabImages
    '
    Me.TabImages.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070106226)), System.Windows.Forms.ImageListStreamer)
    Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
    Me.TabImages.Images.SetKeyName(0, StringTable.Resolve(-1070119383))
    Me.TabImages.Images.SetKeyName(1, StringTable.Resolve(-1070119331))
    Me.TabImages.Images.SetKeyName(2, StringTable.Resolve(-1070119298))
    '
    'YearTransferForm
    '
    Me.ClientSize = New System.Drawing.Size(765, 460)
    Me.Controls.Add(Me.MainTabControl)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = StringTable.Resolve(-1070078856)
    Me.Text = StringTable.Resolve(-1070078859)
    Me.Controls.SetChildIndex(Me.MainTabControl, 0)
    Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
    Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
    Me.Controls.SetChildIndex(Me.GuideButton, 0)
    Me.Controls.SetChildIndex(Me.OkButton, 0)
    Me.Controls.SetChildIndex(Me.ExitButton, 0)
    Me.SourceGroup.ResumeLayout(False)
    Me.SourceGroup.PerformLayout()
    Me.TargetGroup.ResumeLayout(False)
    Me.TargetGroup.PerformLayout()
    Me.MainTabControl.ResumeLayout(False)
    Me.FirstTabPage.ResumeLayout(False)
    Me.FirstTabPage.PerformLayout()
    Me.SecondTabPage.ResumeLayout(False)
    Me.SecondTabPage.PerformLayout()
    Me.SecondTabGroup.ResumeLayout(False)
    Me.SecondTabGroup.PerformLayout()
    Me.ThirdTabGroup.ResumeLayout(False)
    Me.ThirdTabGroup.PerformLayout()
    Me.ThirdTabPage.ResumeLayout(False)
    Me.ThirdTabPage.PerformLayout()
    Me.FourthTabGroup.ResumeLayout(False)
    Me.FourthTabGroup.PerformLayout()
    Me.FifthTabGroup.ResumeLayout(False)
    Me.FifthTabGroup.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents SourceLabel As System.Windows.Forms.Label
  Friend WithEvents SourceGroup As System.Windows.Forms.GroupBox
  Friend WithEvents SourceYearLabel As System.Windows.Forms.Label
  Friend WithEvents SourceYearBox As Digital.Controls.NumberBox
  Friend WithEvents TargetGroup As System.Windows.Forms.GroupBox
  Friend WithEvents TargetYearLabel As System.Windows.Forms.Label
  Friend WithEvents TargetYearBox As Digital.Controls.NumberBox
  Friend WithEvents TargetCodeLabel As System.Windows.Forms.Label
  Friend WithEvents FirstTitleLabel As System.Windows.Forms.Label
  Friend WithEvents SourceCodeCombo As Digital.Controls.ComboBoxEx
  Friend WithEvents TargetCodeCombo As Digital.Controls.ComboBoxEx
  Friend WithEvents CopyCheckBox As System.Windows.Forms.CheckBox
  Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
  Friend WithEvents FirstTabPage As System.Windows.Forms.TabPage
  Friend WithEvents SecondTabPage As System.Windows.Forms.TabPage
  Friend WithEvents ThirdTabPage As System.Windows.Forms.TabPage
  Friend WithEvents TabImages As System.Windows.Forms.ImageList
  Friend WithEvents SecondTabGroup As System.Windows.Forms.GroupBox
  Friend WithEvents SecondTabSourceBox As Digital.Controls.NumberBox
  Friend WithEvents SecondTabLabel As System.Windows.Forms.Label
  Friend WithEvents ThirdTabGroup As System.Windows.Forms.GroupBox
  Friend WithEvents ThirdTabCheckBox As System.Windows.Forms.CheckBox
  Friend WithEvents ThirdTabBox As Digital.Controls.NumberBox
  Friend WithEvents ThirdTabLabel As System.Windows.Forms.Label
  Friend WithEvents TitleLabel As System.Windows.Forms.Label
  Friend WithEvents FourthTabGroup As System.Windows.Forms.GroupBox
  Friend WithEvents FourthTabBox As Digital.Controls.NumberBox
  Friend WithEvents FourthTabLabel As System.Windows.Forms.Label
  Friend WithEvents FifthTabGroup As System.Windows.Forms.GroupBox
  Friend WithEvents FifthTabCheckBox As System.Windows.Forms.CheckBox
  Friend WithEvents FifthTabBox As Digital.Controls.NumberBox
  Friend WithEvents FifthTabLabel As System.Windows.Forms.Label
  Friend WithEvents SixthTabLabel As System.Windows.Forms.Label
End Class
