<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeMappingForm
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
    'Può essere modificata in Progettazione WFO.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeMappingForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.MainGroup = New System.Windows.Forms.GroupBox
        Me.VisibleCheck = New System.Windows.Forms.CheckBox
        Me.StatusCombo = New Digital.Controls.ComboBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.ActiveCheck = New System.Windows.Forms.CheckBox
        Me.PriceBox = New Digital.Controls.NumberBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.PriceGroup = New System.Windows.Forms.GroupBox
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.RateBox = New Digital.Controls.NumberBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ExtraGroup = New System.Windows.Forms.GroupBox
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.WeightBox = New Digital.Controls.NumberBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.OrderBox = New Digital.Controls.NumberBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.DetailCombo = New Digital.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.SubCombo = New Digital.Controls.ComboBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.LevelCombo = New Digital.Controls.ComboBoxEx
        Me.ParentCombo = New Digital.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.IdBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.MainGroup.SuspendLayout()
        Me.PriceGroup.SuspendLayout()
        Me.ExtraGroup.SuspendLayout()
        Me.SuspendLayout()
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
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070106525)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MainGroup)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = StringTable.Resolve(-1070168874)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 175)
        Me.TextBoxEx1.Name = StringTable.Resolve(-1070120694)
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 13
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = StringTable.Resolve(-1070180190)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 177)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = StringTable.Resolve(-1070168010)
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Controls.Add(Me.VisibleCheck)
        Me.MainGroup.Controls.Add(Me.StatusCombo)
        Me.MainGroup.Controls.Add(Me.Label10)
        Me.MainGroup.Controls.Add(Me.TextBoxEx5)
        Me.MainGroup.Controls.Add(Me.Label11)
        Me.MainGroup.Controls.Add(Me.ActiveCheck)
        Me.MainGroup.Controls.Add(Me.PriceBox)
        Me.MainGroup.Controls.Add(Me.Label15)
        Me.MainGroup.Controls.Add(Me.PriceGroup)
        Me.MainGroup.Controls.Add(Me.ExtraGroup)
        Me.MainGroup.Controls.Add(Me.TextBoxEx2)
        Me.MainGroup.Controls.Add(Me.Label9)
        Me.MainGroup.Controls.Add(Me.OrderBox)
        Me.MainGroup.Controls.Add(Me.Label8)
        Me.MainGroup.Controls.Add(Me.DetailCombo)
        Me.MainGroup.Controls.Add(Me.Label7)
        Me.MainGroup.Controls.Add(Me.SubCombo)
        Me.MainGroup.Controls.Add(Me.Label6)
        Me.MainGroup.Controls.Add(Me.LevelCombo)
        Me.MainGroup.Controls.Add(Me.ParentCombo)
        Me.MainGroup.Controls.Add(Me.Label5)
        Me.MainGroup.Controls.Add(Me.Label4)
        Me.MainGroup.Controls.Add(Me.IdBox)
        Me.MainGroup.Controls.Add(Me.Label1)
        Me.MainGroup.Controls.Add(Me.TextBoxEx1)
        Me.MainGroup.Controls.Add(Me.Label3)
        Me.MainGroup.Location = New System.Drawing.Point(10, 15)
        Me.MainGroup.Name = StringTable.Resolve(-1070168893)
        Me.MainGroup.Size = New System.Drawing.Size(740, 330)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.TabStop = False
        Me.MainGroup.Text = StringTable.Resolve(-1070134233)
        '
        'VisibleCheck
        '
        Me.VisibleCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VisibleCheck.Location = New System.Drawing.Point(413, 273)
        Me.VisibleCheck.Name = StringTable.Resolve(-1070124009)
        Me.VisibleCheck.Size = New System.Drawing.Size(120, 17)
        Me.VisibleCheck.TabIndex = 25
        Me.VisibleCheck.Tag = StringTable.Resolve(-1070134207)
        Me.VisibleCheck.Text = StringTable.Resolve(-1070134145)
        Me.VisibleCheck.UseVisualStyleBackColor = True
        '
        'StatusCombo
        '
        Me.StatusCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.DoubleQuote
        Me.StatusCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusCombo.FormattingEnabled = True
        Me.StatusCombo.Location = New System.Drawing.Point(530, 55)
        Me.StatusCombo.Name = StringTable.Resolve(-1070105952)
        Me.StatusCombo.NotNull = True
        Me.StatusCombo.PrimaryKey = False
        Me.StatusCombo.SearchKey = False
        Me.StatusCombo.Size = New System.Drawing.Size(185, 21)
        Me.StatusCombo.TabIndex = 22
        Me.StatusCombo.Tag = StringTable.Resolve(-1070179486)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(410, 60)
        Me.Label10.Name = StringTable.Resolve(-1070168559)
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = StringTable.Resolve(-1070134163)
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(115, 235)
        Me.TextBoxEx5.Multiline = True
        Me.TextBoxEx5.Name = StringTable.Resolve(-1070106013)
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(270, 55)
        Me.TextBoxEx5.TabIndex = 17
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = StringTable.Resolve(-1070183767)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 235)
        Me.Label11.Name = StringTable.Resolve(-1070124025)
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = StringTable.Resolve(-1070168260)
        '
        'ActiveCheck
        '
        Me.ActiveCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ActiveCheck.Location = New System.Drawing.Point(10, 300)
        Me.ActiveCheck.Name = StringTable.Resolve(-1070119328)
        Me.ActiveCheck.Size = New System.Drawing.Size(120, 24)
        Me.ActiveCheck.TabIndex = 18
        Me.ActiveCheck.Tag = StringTable.Resolve(-1070179575)
        Me.ActiveCheck.Text = StringTable.Resolve(-1070134128)
        Me.ActiveCheck.UseVisualStyleBackColor = True
        '
        'PriceBox
        '
        Me.PriceBox.AllowNegative = False
        Me.PriceBox.AutoIncrement = False
        Me.PriceBox.DecimalLength = 0
        Me.PriceBox.FormatThousand = False
        Me.PriceBox.IntegerLength = 0
        Me.PriceBox.Location = New System.Drawing.Point(530, 25)
        Me.PriceBox.Multiline = True
        Me.PriceBox.Name = StringTable.Resolve(-1070134141)
        Me.PriceBox.NotNull = True
        Me.PriceBox.Number = 0
        Me.PriceBox.PrimaryKey = False
        Me.PriceBox.SearchKey = False
        Me.PriceBox.Size = New System.Drawing.Size(50, 20)
        Me.PriceBox.TabIndex = 20
        Me.PriceBox.Table = Nothing
        Me.PriceBox.Tag = StringTable.Resolve(-1070179533)
        Me.PriceBox.Text = StringTable.Resolve(-1070177876)
        Me.PriceBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PriceBox.Value = StringTable.Resolve(-1070177876)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(410, 30)
        Me.Label15.Name = StringTable.Resolve(-1070169772)
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = StringTable.Resolve(-1070134092)
        '
        'PriceGroup
        '
        Me.PriceGroup.Controls.Add(Me.TextBoxEx4)
        Me.PriceGroup.Controls.Add(Me.Label13)
        Me.PriceGroup.Controls.Add(Me.RateBox)
        Me.PriceGroup.Controls.Add(Me.Label14)
        Me.PriceGroup.Location = New System.Drawing.Point(410, 177)
        Me.PriceGroup.Name = StringTable.Resolve(-1070126586)
        Me.PriceGroup.Size = New System.Drawing.Size(320, 85)
        Me.PriceGroup.TabIndex = 24
        Me.PriceGroup.TabStop = False
        Me.PriceGroup.Text = StringTable.Resolve(-1070134109)
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(120, 55)
        Me.TextBoxEx4.Name = StringTable.Resolve(-1070120679)
        Me.TextBoxEx4.NotNull = True
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(185, 20)
        Me.TextBoxEx4.TabIndex = 3
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = StringTable.Resolve(-1070179502)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 55)
        Me.Label13.Name = StringTable.Resolve(-1070120503)
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = StringTable.Resolve(-1070134057)
        '
        'RateBox
        '
        Me.RateBox.AllowNegative = False
        Me.RateBox.AutoIncrement = False
        Me.RateBox.DecimalLength = 2
        Me.RateBox.FormatThousand = False
        Me.RateBox.IntegerLength = 0
        Me.RateBox.Location = New System.Drawing.Point(120, 25)
        Me.RateBox.Multiline = True
        Me.RateBox.Name = StringTable.Resolve(-1070134032)
        Me.RateBox.NotNull = True
        Me.RateBox.Number = 0
        Me.RateBox.PrimaryKey = False
        Me.RateBox.SearchKey = False
        Me.RateBox.Size = New System.Drawing.Size(100, 20)
        Me.RateBox.TabIndex = 1
        Me.RateBox.Table = Nothing
        Me.RateBox.Tag = StringTable.Resolve(-1070179470)
        Me.RateBox.Text = StringTable.Resolve(-1070158529)
        Me.RateBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RateBox.Value = StringTable.Resolve(-1070158529)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 28)
        Me.Label14.Name = StringTable.Resolve(-1070169816)
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = StringTable.Resolve(-1070134047)
        '
        'ExtraGroup
        '
        Me.ExtraGroup.Controls.Add(Me.TextBoxEx3)
        Me.ExtraGroup.Controls.Add(Me.Label12)
        Me.ExtraGroup.Controls.Add(Me.WeightBox)
        Me.ExtraGroup.Controls.Add(Me.Label2)
        Me.ExtraGroup.Location = New System.Drawing.Point(410, 85)
        Me.ExtraGroup.Name = StringTable.Resolve(-1070168106)
        Me.ExtraGroup.Size = New System.Drawing.Size(320, 85)
        Me.ExtraGroup.TabIndex = 23
        Me.ExtraGroup.TabStop = False
        Me.ExtraGroup.Text = StringTable.Resolve(-1070133473)
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(120, 55)
        Me.TextBoxEx3.Name = StringTable.Resolve(-1070119835)
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(185, 20)
        Me.TextBoxEx3.TabIndex = 3
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = StringTable.Resolve(-1070179550)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 55)
        Me.Label12.Name = StringTable.Resolve(-1070120534)
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = StringTable.Resolve(-1070134057)
        '
        'WeightBox
        '
        Me.WeightBox.AllowNegative = False
        Me.WeightBox.AutoIncrement = False
        Me.WeightBox.DecimalLength = 2
        Me.WeightBox.FormatThousand = False
        Me.WeightBox.IntegerLength = 0
        Me.WeightBox.Location = New System.Drawing.Point(120, 25)
        Me.WeightBox.Multiline = True
        Me.WeightBox.Name = StringTable.Resolve(-1070113907)
        Me.WeightBox.NotNull = True
        Me.WeightBox.Number = 0
        Me.WeightBox.PrimaryKey = False
        Me.WeightBox.SearchKey = False
        Me.WeightBox.Size = New System.Drawing.Size(100, 20)
        Me.WeightBox.TabIndex = 1
        Me.WeightBox.Table = Nothing
        Me.WeightBox.Tag = StringTable.Resolve(-1070179516)
        Me.WeightBox.Text = StringTable.Resolve(-1070158529)
        Me.WeightBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.WeightBox.Value = StringTable.Resolve(-1070158529)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 28)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = StringTable.Resolve(-1070134047)
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 205)
        Me.TextBoxEx2.Name = StringTable.Resolve(-1070120488)
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx2.TabIndex = 15
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = StringTable.Resolve(-1070133489)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 205)
        Me.Label9.Name = StringTable.Resolve(-1070168515)
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = StringTable.Resolve(-1070133442)
        '
        'OrderBox
        '
        Me.OrderBox.AllowNegative = False
        Me.OrderBox.AutoIncrement = False
        Me.OrderBox.DecimalLength = 0
        Me.OrderBox.FormatThousand = False
        Me.OrderBox.IntegerLength = 0
        Me.OrderBox.Location = New System.Drawing.Point(335, 25)
        Me.OrderBox.Multiline = True
        Me.OrderBox.Name = StringTable.Resolve(-1070123633)
        Me.OrderBox.NotNull = True
        Me.OrderBox.Number = 0
        Me.OrderBox.PrimaryKey = False
        Me.OrderBox.SearchKey = True
        Me.OrderBox.Size = New System.Drawing.Size(50, 20)
        Me.OrderBox.TabIndex = 3
        Me.OrderBox.Table = Nothing
        Me.OrderBox.Tag = StringTable.Resolve(-1070179528)
        Me.OrderBox.Text = StringTable.Resolve(-1070177876)
        Me.OrderBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.OrderBox.Value = StringTable.Resolve(-1070177876)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(275, 30)
        Me.Label8.Name = StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = StringTable.Resolve(-1070133459)
        '
        'DetailCombo
        '
        Me.DetailCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.DoubleQuote
        Me.DetailCombo.DisplayMember = StringTable.Resolve(-1070180190)
        Me.DetailCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DetailCombo.FormattingEnabled = True
        Me.DetailCombo.Location = New System.Drawing.Point(115, 145)
        Me.DetailCombo.Name = StringTable.Resolve(-1070119281)
        Me.DetailCombo.NotNull = False
        Me.DetailCombo.PrimaryKey = False
        Me.DetailCombo.SearchKey = False
        Me.DetailCombo.Size = New System.Drawing.Size(270, 21)
        Me.DetailCombo.TabIndex = 11
        Me.DetailCombo.Tag = StringTable.Resolve(-1070184702)
        Me.DetailCombo.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 145)
        Me.Label7.Name = StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Tag = StringTable.Resolve(-1070180115)
        Me.Label7.Text = StringTable.Resolve(-1070164270)
        '
        'SubCombo
        '
        Me.SubCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.DoubleQuote
        Me.SubCombo.DisplayMember = StringTable.Resolve(-1070180190)
        Me.SubCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SubCombo.FormattingEnabled = True
        Me.SubCombo.Location = New System.Drawing.Point(115, 115)
        Me.SubCombo.Name = StringTable.Resolve(-1070106051)
        Me.SubCombo.NotNull = False
        Me.SubCombo.PrimaryKey = False
        Me.SubCombo.SearchKey = False
        Me.SubCombo.Size = New System.Drawing.Size(270, 21)
        Me.SubCombo.TabIndex = 9
        Me.SubCombo.Tag = StringTable.Resolve(-1070156521)
        Me.SubCombo.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 120)
        Me.Label6.Name = StringTable.Resolve(-1070168305)
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Tag = StringTable.Resolve(-1070180115)
        Me.Label6.Text = StringTable.Resolve(-1070133416)
        '
        'LevelCombo
        '
        Me.LevelCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.DoubleQuote
        Me.LevelCombo.DisplayMember = StringTable.Resolve(-1070179558)
        Me.LevelCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LevelCombo.FormattingEnabled = True
        Me.LevelCombo.Location = New System.Drawing.Point(115, 85)
        Me.LevelCombo.Name = StringTable.Resolve(-1070106380)
        Me.LevelCombo.NotNull = True
        Me.LevelCombo.PrimaryKey = False
        Me.LevelCombo.SearchKey = False
        Me.LevelCombo.Size = New System.Drawing.Size(270, 21)
        Me.LevelCombo.TabIndex = 7
        Me.LevelCombo.Tag = StringTable.Resolve(-1070179558)
        Me.LevelCombo.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ParentCombo
        '
        Me.ParentCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.DoubleQuote
        Me.ParentCombo.DisplayMember = StringTable.Resolve(-1070180115)
        Me.ParentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ParentCombo.FormattingEnabled = True
        Me.ParentCombo.Location = New System.Drawing.Point(115, 55)
        Me.ParentCombo.Name = StringTable.Resolve(-1070119173)
        Me.ParentCombo.NotNull = True
        Me.ParentCombo.PrimaryKey = False
        Me.ParentCombo.SearchKey = True
        Me.ParentCombo.Size = New System.Drawing.Size(270, 21)
        Me.ParentCombo.TabIndex = 5
        Me.ParentCombo.Tag = StringTable.Resolve(-1070180115)
        Me.ParentCombo.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 90)
        Me.Label5.Name = StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Tag = StringTable.Resolve(-1070180115)
        Me.Label5.Text = StringTable.Resolve(-1070164442)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 60)
        Me.Label4.Name = StringTable.Resolve(-1070168149)
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Tag = ""
        Me.Label4.Text = StringTable.Resolve(-1070164422)
        '
        'IdBox
        '
        Me.IdBox.AllowNegative = False
        Me.IdBox.AutoIncrement = False
        Me.IdBox.DecimalLength = 0
        Me.IdBox.FormatThousand = False
        Me.IdBox.IntegerLength = 0
        Me.IdBox.Location = New System.Drawing.Point(115, 25)
        Me.IdBox.Multiline = True
        Me.IdBox.Name = StringTable.Resolve(-1070169959)
        Me.IdBox.NotNull = True
        Me.IdBox.Number = 0
        Me.IdBox.PrimaryKey = True
        Me.IdBox.SearchKey = False
        Me.IdBox.Size = New System.Drawing.Size(65, 20)
        Me.IdBox.TabIndex = 1
        Me.IdBox.Table = Nothing
        Me.IdBox.Tag = StringTable.Resolve(-1070170979)
        Me.IdBox.Text = StringTable.Resolve(-1070177876)
        Me.IdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdBox.Value = StringTable.Resolve(-1070177876)
        '
        'CodeMappingForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070133427)
        Me.Text = StringTable.Resolve(-1070134233)
        Me.MainPanel.ResumeLayout(False)
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        Me.PriceGroup.ResumeLayout(False)
        Me.PriceGroup.PerformLayout()
        Me.ExtraGroup.ResumeLayout(False)
        Me.ExtraGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents MainGroup As System.Windows.Forms.GroupBox
    Friend WithEvents IdBox As Digital.Controls.NumberBox
    Friend WithEvents WeightBox As Digital.Controls.NumberBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LevelCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents ParentCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents DetailCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SubCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ExtraGroup As System.Windows.Forms.GroupBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents OrderBox As Digital.Controls.NumberBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PriceBox As Digital.Controls.NumberBox
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PriceGroup As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RateBox As Digital.Controls.NumberBox
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents StatusCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents VisibleCheck As System.Windows.Forms.CheckBox
End Class
