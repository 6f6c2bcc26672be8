<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordSearchForm
    Inherits Digital.Forms.FrmGraphics

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordSearchForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.HoleButton = New Digital.Controls.ButtonEx
        Me.LampsButton = New Digital.Controls.ButtonEx
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.DateBox5 = New Digital.Controls.DateBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.DateBox6 = New Digital.Controls.DateBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.DateBox3 = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.DateBox4 = New Digital.Controls.DateBox
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.TextBox3 = New Digital.Controls.TextBoxEx
        Me.TextBox1 = New Digital.Controls.TextBoxEx
        Me.TextBox2 = New Digital.Controls.TextBoxEx
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.MapButton = New Digital.Controls.ButtonEx
        Me.ExcelButton = New Digital.Controls.ButtonEx
        Me.FindButton = New System.Windows.Forms.Button
        Me.OpenButton = New Digital.Controls.ButtonEx
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = Global.StringTable.Resolve(-1070114079)
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        Me.OkButton.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.HoleButton)
        Me.GroupBox1.Controls.Add(Me.LampsButton)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.Tab)
        Me.GroupBox1.Controls.Add(Me.MapButton)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = Global.StringTable.Resolve(-1070168893)
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = Global.StringTable.Resolve(-1070088804)
        '
        'HoleButton
        '
        Me.HoleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HoleButton.Field = Nothing
        Me.HoleButton.Image = Global.Dalsano.ImageResources.GetImage40()
        Me.HoleButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HoleButton.Location = New System.Drawing.Point(362, 340)
        Me.HoleButton.Name = Global.StringTable.Resolve(-1070087157)
        Me.HoleButton.Size = New System.Drawing.Size(110, 25)
        Me.HoleButton.TabIndex = 7
        Me.HoleButton.Tag = Global.StringTable.Resolve(-1070115264)
        Me.HoleButton.Text = Global.StringTable.Resolve(-1070088831)
        Me.ToolTips.SetToolTip(Me.HoleButton, Global.StringTable.Resolve(-1070088782))
        Me.HoleButton.UseVisualStyleBackColor = True
        '
        'LampsButton
        '
        Me.LampsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LampsButton.Field = Nothing
        Me.LampsButton.Image = Global.Dalsano.ImageResources.GetImage47()
        Me.LampsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LampsButton.Location = New System.Drawing.Point(478, 340)
        Me.LampsButton.Name = Global.StringTable.Resolve(-1070088705)
        Me.LampsButton.Size = New System.Drawing.Size(110, 25)
        Me.LampsButton.TabIndex = 6
        Me.LampsButton.Tag = Global.StringTable.Resolve(-1070115264)
        Me.LampsButton.Text = Global.StringTable.Resolve(-1070088735)
        Me.ToolTips.SetToolTip(Me.LampsButton, Global.StringTable.Resolve(-1070089185))
        Me.LampsButton.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = True
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(14, 126)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = Global.StringTable.Resolve(-1070113687)
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 208)
        Me.Grid.TabIndex = 1
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.ImageList = Me.Images
        Me.Tab.Location = New System.Drawing.Point(10, 22)
        Me.Tab.Name = Global.StringTable.Resolve(-1070105710)
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(728, 101)
        Me.Tab.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.DateBox5)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.DateBox6)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBoxEx2)
        Me.TabPage1.Controls.Add(Me.TextBoxEx3)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = Global.StringTable.Resolve(-1070109029)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(720, 71)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = Global.StringTable.Resolve(-1070113692)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(520, 12)
        Me.ComboBox1.Name = Global.StringTable.Resolve(-1070170021)
        Me.ComboBox1.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox1.TabIndex = 9
        Me.ComboBox1.Tag = Global.StringTable.Resolve(-1070179575)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(460, 17)
        Me.Label13.Name = Global.StringTable.Resolve(-1070120503)
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label13.Text = Global.StringTable.Resolve(-1070119251)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = Global.StringTable.Resolve(-1070168515)
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label9.Text = Global.StringTable.Resolve(-1070120636)
        '
        'DateBox5
        '
        Me.DateBox5.DateValue = Global.StringTable.Resolve(-1070113615)
        Me.DateBox5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox5.Location = New System.Drawing.Point(344, 12)
        Me.DateBox5.Name = Global.StringTable.Resolve(-1070113630)
        Me.DateBox5.NotNull = False
        Me.DateBox5.NumericValue = Global.StringTable.Resolve(-1070113583)
        Me.DateBox5.PrimaryKey = False
        Me.DateBox5.SearchKey = False
        Me.DateBox5.Size = New System.Drawing.Size(86, 20)
        Me.DateBox5.TabIndex = 5
        Me.DateBox5.Tag = Global.StringTable.Resolve(-1070113600)
        Me.DateBox5.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 40)
        Me.Label10.Name = Global.StringTable.Resolve(-1070168559)
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label10.Text = Global.StringTable.Resolve(-1070120563)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(234, 40)
        Me.Label11.Name = Global.StringTable.Resolve(-1070124025)
        Me.Label11.Size = New System.Drawing.Size(71, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label11.Text = Global.StringTable.Resolve(-1070074238)
        '
        'DateBox6
        '
        Me.DateBox6.DateValue = Global.StringTable.Resolve(-1070113615)
        Me.DateBox6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox6.Location = New System.Drawing.Point(344, 36)
        Me.DateBox6.Name = Global.StringTable.Resolve(-1070126569)
        Me.DateBox6.NotNull = False
        Me.DateBox6.NumericValue = Global.StringTable.Resolve(-1070113583)
        Me.DateBox6.PrimaryKey = False
        Me.DateBox6.SearchKey = False
        Me.DateBox6.Size = New System.Drawing.Size(86, 20)
        Me.DateBox6.TabIndex = 7
        Me.DateBox6.Tag = Global.StringTable.Resolve(-1070089132)
        Me.DateBox6.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(234, 17)
        Me.Label12.Name = Global.StringTable.Resolve(-1070120534)
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label12.Text = Global.StringTable.Resolve(-1070119207)
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(81, 37)
        Me.TextBoxEx2.Name = Global.StringTable.Resolve(-1070120488)
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxEx2.TabIndex = 3
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = Global.StringTable.Resolve(-1070113538)
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(81, 12)
        Me.TextBoxEx3.Name = Global.StringTable.Resolve(-1070119835)
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxEx3.TabIndex = 1
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = Global.StringTable.Resolve(-1070113563)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ComboBox3)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.DateBox1)
        Me.TabPage2.Controls.Add(Me.DateBox3)
        Me.TabPage2.Controls.Add(Me.DateBox2)
        Me.TabPage2.Controls.Add(Me.DateBox4)
        Me.TabPage2.Controls.Add(Me.TextBoxEx1)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = Global.StringTable.Resolve(-1070108987)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(720, 71)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = Global.StringTable.Resolve(-1070113009)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(622, 37)
        Me.ComboBox3.Name = Global.StringTable.Resolve(-1070168179)
        Me.ComboBox3.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox3.TabIndex = 17
        Me.ComboBox3.Tag = Global.StringTable.Resolve(-1070179575)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(679, 15)
        Me.Label15.Name = Global.StringTable.Resolve(-1070169772)
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label15.Text = Global.StringTable.Resolve(-1070119251)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = Global.StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label1.Text = Global.StringTable.Resolve(-1070112980)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(191, 40)
        Me.Label4.Name = Global.StringTable.Resolve(-1070168149)
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label4.Text = Global.StringTable.Resolve(-1070176536)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(512, 40)
        Me.Label8.Name = Global.StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label8.Text = Global.StringTable.Resolve(-1070176536)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 40)
        Me.Label2.Name = Global.StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label2.Text = Global.StringTable.Resolve(-1070112931)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(317, 40)
        Me.Label7.Name = Global.StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label7.Text = Global.StringTable.Resolve(-1070089150)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(512, 18)
        Me.Label6.Name = Global.StringTable.Resolve(-1070168305)
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label6.Text = Global.StringTable.Resolve(-1070176536)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(317, 16)
        Me.Label5.Name = Global.StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label5.Text = Global.StringTable.Resolve(-1070112949)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(191, 16)
        Me.Label3.Name = Global.StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label3.Text = Global.StringTable.Resolve(-1070176536)
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = Global.StringTable.Resolve(-1070113615)
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox1.Location = New System.Drawing.Point(420, 11)
        Me.DateBox1.Name = Global.StringTable.Resolve(-1070169790)
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = Global.StringTable.Resolve(-1070113583)
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(86, 20)
        Me.DateBox1.TabIndex = 9
        Me.DateBox1.Tag = Global.StringTable.Resolve(-1070112908)
        Me.DateBox1.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox3
        '
        Me.DateBox3.DateValue = Global.StringTable.Resolve(-1070113615)
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox3.Location = New System.Drawing.Point(420, 37)
        Me.DateBox3.Name = Global.StringTable.Resolve(-1070168356)
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = Global.StringTable.Resolve(-1070113583)
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(86, 20)
        Me.DateBox3.TabIndex = 13
        Me.DateBox3.Tag = Global.StringTable.Resolve(-1070089111)
        Me.DateBox3.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = Global.StringTable.Resolve(-1070113615)
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox2.Location = New System.Drawing.Point(532, 11)
        Me.DateBox2.Name = Global.StringTable.Resolve(-1070169837)
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = Global.StringTable.Resolve(-1070113583)
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(84, 20)
        Me.DateBox2.TabIndex = 11
        Me.DateBox2.Tag = Global.StringTable.Resolve(-1070112925)
        Me.DateBox2.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox4
        '
        Me.DateBox4.DateValue = Global.StringTable.Resolve(-1070113615)
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox4.Location = New System.Drawing.Point(532, 37)
        Me.DateBox4.Name = Global.StringTable.Resolve(-1070168387)
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = Global.StringTable.Resolve(-1070113583)
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(84, 20)
        Me.DateBox4.TabIndex = 15
        Me.DateBox4.Tag = Global.StringTable.Resolve(-1070089064)
        Me.DateBox4.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(211, 37)
        Me.TextBoxEx1.Name = Global.StringTable.Resolve(-1070120694)
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxEx1.TabIndex = 7
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = Global.StringTable.Resolve(-1070112878)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(81, 37)
        Me.TextBox3.Name = Global.StringTable.Resolve(-1070168506)
        Me.TextBox3.NotNull = False
        Me.TextBox3.PrimaryKey = False
        Me.TextBox3.SearchKey = False
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Table = Nothing
        Me.TextBox3.Tag = Global.StringTable.Resolve(-1070112890)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(81, 12)
        Me.TextBox1.Name = Global.StringTable.Resolve(-1070168304)
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = False
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = Global.StringTable.Resolve(-1070112854)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(211, 12)
        Me.TextBox2.Name = Global.StringTable.Resolve(-1070168321)
        Me.TextBox2.NotNull = False
        Me.TextBox2.PrimaryKey = False
        Me.TextBox2.SearchKey = False
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Table = Nothing
        Me.TextBox2.Tag = Global.StringTable.Resolve(-1070112815)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.ComboBox7)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.ComboBox6)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.ComboBox5)
        Me.TabPage3.Controls.Add(Me.ComboBox2)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.ComboBox4)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = Global.StringTable.Resolve(-1070119804)
        Me.TabPage3.Size = New System.Drawing.Size(720, 71)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = Global.StringTable.Resolve(-1070086258)
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(490, 16)
        Me.Label19.Name = Global.StringTable.Resolve(-1070126567)
        Me.Label19.Size = New System.Drawing.Size(55, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label19.Text = Global.StringTable.Resolve(-1070086188)
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(555, 12)
        Me.ComboBox7.Name = Global.StringTable.Resolve(-1070074718)
        Me.ComboBox7.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox7.TabIndex = 9
        Me.ComboBox7.Tag = Global.StringTable.Resolve(-1070089065)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(252, 42)
        Me.Label18.Name = Global.StringTable.Resolve(-1070105918)
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label18.Text = Global.StringTable.Resolve(-1070086237)
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(326, 39)
        Me.ComboBox6.Name = Global.StringTable.Resolve(-1070074307)
        Me.ComboBox6.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox6.TabIndex = 7
        Me.ComboBox6.Tag = Global.StringTable.Resolve(-1070089082)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 42)
        Me.Label17.Name = Global.StringTable.Resolve(-1070105982)
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label17.Text = Global.StringTable.Resolve(-1070133416)
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(90, 39)
        Me.ComboBox5.Name = Global.StringTable.Resolve(-1070168265)
        Me.ComboBox5.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox5.TabIndex = 3
        Me.ComboBox5.Tag = Global.StringTable.Resolve(-1070089035)
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(90, 12)
        Me.ComboBox2.Name = Global.StringTable.Resolve(-1070169746)
        Me.ComboBox2.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox2.TabIndex = 1
        Me.ComboBox2.Tag = Global.StringTable.Resolve(-1070089052)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 16)
        Me.Label14.Name = Global.StringTable.Resolve(-1070169816)
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label14.Text = Global.StringTable.Resolve(-1070164442)
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(326, 12)
        Me.ComboBox4.Name = Global.StringTable.Resolve(-1070168206)
        Me.ComboBox4.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox4.TabIndex = 5
        Me.ComboBox4.Tag = Global.StringTable.Resolve(-1070089005)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(252, 16)
        Me.Label16.Name = Global.StringTable.Resolve(-1070119142)
        Me.Label16.Size = New System.Drawing.Size(64, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Tag = Global.StringTable.Resolve(-1070113657)
        Me.Label16.Text = Global.StringTable.Resolve(-1070086203)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject(Global.StringTable.Resolve(-1070106226)), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, Global.StringTable.Resolve(-1070112776))
        Me.Images.Images.SetKeyName(1, Global.StringTable.Resolve(-1070112777))
        Me.Images.Images.SetKeyName(2, Global.StringTable.Resolve(-1070126934))
        '
        'MapButton
        '
        Me.MapButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MapButton.Field = Nothing
        Me.MapButton.Image = Global.Dalsano.ImageResources.GetImage27()
        Me.MapButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MapButton.Location = New System.Drawing.Point(246, 340)
        Me.MapButton.Name = Global.StringTable.Resolve(-1070112793)
        Me.MapButton.Size = New System.Drawing.Size(110, 25)
        Me.MapButton.TabIndex = 4
        Me.MapButton.Tag = Global.StringTable.Resolve(-1070115264)
        Me.MapButton.Text = Global.StringTable.Resolve(-1070087144)
        Me.ToolTips.SetToolTip(Me.MapButton, Global.StringTable.Resolve(-1070113257))
        Me.MapButton.UseVisualStyleBackColor = True
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = Global.Dalsano.ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(594, 340)
        Me.ExcelButton.Name = Global.StringTable.Resolve(-1070113193)
        Me.ExcelButton.Size = New System.Drawing.Size(110, 25)
        Me.ExcelButton.TabIndex = 5
        Me.ExcelButton.Tag = Global.StringTable.Resolve(-1070115264)
        Me.ExcelButton.Text = Global.StringTable.Resolve(-1070089022)
        Me.ToolTips.SetToolTip(Me.ExcelButton, Global.StringTable.Resolve(-1070113163))
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.Image = Global.Dalsano.ImageResources.GetImage05()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.Location = New System.Drawing.Point(14, 340)
        Me.FindButton.Name = Global.StringTable.Resolve(-1070113138)
        Me.FindButton.Size = New System.Drawing.Size(110, 25)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Text = Global.StringTable.Resolve(-1070088961)
        Me.ToolTips.SetToolTip(Me.FindButton, Global.StringTable.Resolve(-1070113109))
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Field = Nothing
        Me.OpenButton.Image = Global.Dalsano.ImageResources.GetImage23()
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(130, 340)
        Me.OpenButton.Name = Global.StringTable.Resolve(-1070113087)
        Me.OpenButton.Size = New System.Drawing.Size(110, 25)
        Me.OpenButton.TabIndex = 3
        Me.OpenButton.Tag = Global.StringTable.Resolve(-1070115264)
        Me.OpenButton.Text = Global.StringTable.Resolve(-1070088980)
        Me.ToolTips.SetToolTip(Me.OpenButton, Global.StringTable.Resolve(-1070088421))
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'RecordSearchForm
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = Global.StringTable.Resolve(-1070088408)
        Me.Text = String.Empty
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenButton As Digital.Controls.ButtonEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox3 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox2 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents MapButton As Digital.Controls.ButtonEx
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateBox5 As Digital.Controls.DateBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DateBox6 As Digital.Controls.DateBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LampsButton As Digital.Controls.ButtonEx
    Friend WithEvents HoleButton As Digital.Controls.ButtonEx
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Private WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Private WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
End Class
