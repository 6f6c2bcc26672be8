<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordSearchForm4
    Inherits Digital.Forms.FrmGraphics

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordSearchForm4))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DocButton = New Digital.Controls.ButtonEx
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.DateBox5 = New Digital.Controls.DateBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.TextBox3 = New Digital.Controls.TextBoxEx
        Me.TextBox1 = New Digital.Controls.TextBoxEx
        Me.TextBox2 = New Digital.Controls.TextBoxEx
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
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = Global.Microsoft.VisualBasic.ChrW(1040) & Global.Microsoft.VisualBasic.ChrW(1043) & Global.Microsoft.VisualBasic.ChrW(1045) & Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1058) & Global.Microsoft.VisualBasic.ChrW(1048)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 4
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DocButton)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.Tab)
        Me.GroupBox1.Controls.Add(Me.MapButton)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = Global.Microsoft.VisualBasic.ChrW(1040) & Global.Microsoft.VisualBasic.ChrW(1043) & Global.Microsoft.VisualBasic.ChrW(1045) & Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1058) & Global.Microsoft.VisualBasic.ChrW(1048)
        '
        'DocButton
        '
        Me.DocButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DocButton.Field = Nothing
        Me.DocButton.Image = ImageResources.GetImage13()
        Me.DocButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DocButton.Location = New System.Drawing.Point(274, 340)
        Me.DocButton.Name = "DocButton"
        Me.DocButton.Size = New System.Drawing.Size(120, 25)
        Me.DocButton.TabIndex = 6
        Me.DocButton.Tag = "*"
        Me.DocButton.Text = Global.Microsoft.VisualBasic.ChrW(1042) & Global.Microsoft.VisualBasic.ChrW(1048) & Global.Microsoft.VisualBasic.ChrW(1044) & Global.Microsoft.VisualBasic.ChrW(1048)
        Me.ToolTips.SetToolTip(Me.DocButton, "Mostra protocollo")
        Me.DocButton.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(14, 129)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 205)
        Me.Grid.TabIndex = 1
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.ImageList = Me.Images
        Me.Tab.Location = New System.Drawing.Point(10, 22)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(728, 101)
        Me.Tab.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.DateBox5)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBoxEx2)
        Me.TabPage1.Controls.Add(Me.TextBoxEx3)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(720, 71)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = Global.Microsoft.VisualBasic.ChrW(1042) & Global.Microsoft.VisualBasic.ChrW(1077) & Global.Microsoft.VisualBasic.ChrW(1088) & Global.Microsoft.VisualBasic.ChrW(1073) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1083) & Global.Microsoft.VisualBasic.ChrW(1077)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.ftInteger
        Me.ComboBox1.DisplayMember = "Text"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(344, 37)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = False
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(86, 21)
        Me.ComboBox1.TabIndex = 7
        Me.ComboBox1.Tag = "Spedita"
        Me.ComboBox1.ValueMember = "Codice"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(234, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Tag = String.Empty
        Me.Label7.Text = Global.Microsoft.VisualBasic.ChrW(1057) & Global.Microsoft.VisualBasic.ChrW(1087) & Global.Microsoft.VisualBasic.ChrW(1077) & Global.Microsoft.VisualBasic.ChrW(1076) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1090) & Global.Microsoft.VisualBasic.ChrW(1072) & ":"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = "*"
        Me.Label9.Text = Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1091) & Global.Microsoft.VisualBasic.ChrW(1084) & Global.Microsoft.VisualBasic.ChrW(1077) & Global.Microsoft.VisualBasic.ChrW(1088) & Global.Microsoft.VisualBasic.ChrW(1086) & ":"
        '
        'DateBox5
        '
        Me.DateBox5.DateValue = "__/__/____"
        Me.DateBox5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox5.Location = New System.Drawing.Point(344, 12)
        Me.DateBox5.Name = "DateBox5"
        Me.DateBox5.NotNull = False
        Me.DateBox5.NumericValue = "NULL"
        Me.DateBox5.PrimaryKey = False
        Me.DateBox5.SearchKey = False
        Me.DateBox5.Size = New System.Drawing.Size(86, 20)
        Me.DateBox5.TabIndex = 5
        Me.DateBox5.Tag = "Data"
        Me.DateBox5.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Tag = "*"
        Me.Label10.Text = Global.Microsoft.VisualBasic.ChrW(1058) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1087) & ":"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(234, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Tag = "*"
        Me.Label12.Text = Global.Microsoft.VisualBasic.ChrW(1044) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1090) & Global.Microsoft.VisualBasic.ChrW(1072) & " " & Global.Microsoft.VisualBasic.ChrW(1088) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1094) & ":"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(81, 37)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxEx2.TabIndex = 3
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "Codice"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(81, 12)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxEx3.TabIndex = 1
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "Registro"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.DateBox1)
        Me.TabPage2.Controls.Add(Me.DateBox2)
        Me.TabPage2.Controls.Add(Me.TextBoxEx1)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(720, 71)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1074) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1075) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1094) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1086) & Global.Microsoft.VisualBasic.ChrW(1085) & Global.Microsoft.VisualBasic.ChrW(1077)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "*"
        Me.Label1.Text = Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1074) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1075) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1090) & ":"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(191, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Tag = "*"
        Me.Label4.Text = "A:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "*"
        Me.Label2.Text = Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1091) & Global.Microsoft.VisualBasic.ChrW(1084) & Global.Microsoft.VisualBasic.ChrW(1077) & Global.Microsoft.VisualBasic.ChrW(1088) & Global.Microsoft.VisualBasic.ChrW(1086) & ":"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(546, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = "*"
        Me.Label6.Text = "A:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(341, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Tag = "*"
        Me.Label5.Text = "Data invio email:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(191, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "*"
        Me.Label3.Text = "A:"
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = "__/__/____"
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox1.Location = New System.Drawing.Point(451, 11)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = "NULL"
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(86, 20)
        Me.DateBox1.TabIndex = 9
        Me.DateBox1.Tag = "Ricezione"
        Me.DateBox1.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = "__/__/____"
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox2.Location = New System.Drawing.Point(586, 11)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = "NULL"
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(84, 20)
        Me.DateBox2.TabIndex = 11
        Me.DateBox2.Tag = "DataRicezione"
        Me.DateBox2.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(225, 37)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxEx1.TabIndex = 7
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "DestinatarioA"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(81, 37)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.NotNull = False
        Me.TextBox3.PrimaryKey = False
        Me.TextBox3.SearchKey = False
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Table = Nothing
        Me.TextBox3.Tag = "Mittente"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(81, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = False
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = "Agente"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(225, 12)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.NotNull = False
        Me.TextBox2.PrimaryKey = False
        Me.TextBox2.SearchKey = False
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Table = Nothing
        Me.TextBox2.Tag = "DestinatarioDa"
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "1177100439_my-inbox.png")
        Me.Images.Images.SetKeyName(1, "page_white_cd.png")
        '
        'MapButton
        '
        Me.MapButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MapButton.Field = Nothing
        Me.MapButton.Image = ImageResources.GetImage27()
        Me.MapButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MapButton.Location = New System.Drawing.Point(404, 340)
        Me.MapButton.Name = "MapButton"
        Me.MapButton.Size = New System.Drawing.Size(120, 25)
        Me.MapButton.TabIndex = 4
        Me.MapButton.Tag = "*"
        Me.MapButton.Text = Global.Microsoft.VisualBasic.ChrW(1052) & Global.Microsoft.VisualBasic.ChrW(1072) & Global.Microsoft.VisualBasic.ChrW(1087) & Global.Microsoft.VisualBasic.ChrW(1087) & Global.Microsoft.VisualBasic.ChrW(1072)
        Me.ToolTips.SetToolTip(Me.MapButton, "Mappa")
        Me.MapButton.UseVisualStyleBackColor = True
        Me.MapButton.Visible = False
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(534, 340)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 25)
        Me.ExcelButton.TabIndex = 5
        Me.ExcelButton.Tag = "*"
        Me.ExcelButton.Text = "Post Excel"
        Me.ToolTips.SetToolTip(Me.ExcelButton, "Estrae i dati visualizzati nella griglia e li visualizza in Excel")
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.Image = ImageResources.GetImage05()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.Location = New System.Drawing.Point(14, 340)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Text = Global.Microsoft.VisualBasic.ChrW(1062) & Global.Microsoft.VisualBasic.ChrW(1077) & Global.Microsoft.VisualBasic.ChrW(1088) & Global.Microsoft.VisualBasic.ChrW(1072)
        Me.ToolTips.SetToolTip(Me.FindButton, "Ricerca protocollo")
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Field = Nothing
        Me.OpenButton.Image = ImageResources.GetImage23()
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(144, 340)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(120, 25)
        Me.OpenButton.TabIndex = 3
        Me.OpenButton.Tag = "*"
        Me.OpenButton.Text = Global.Microsoft.VisualBasic.ChrW(1040) & Global.Microsoft.VisualBasic.ChrW(1087) & Global.Microsoft.VisualBasic.ChrW(1088) & Global.Microsoft.VisualBasic.ChrW(1080) & Global.Microsoft.VisualBasic.ChrW(1090) & Global.Microsoft.VisualBasic.ChrW(1080)
        Me.ToolTips.SetToolTip(Me.OpenButton, "Prova")
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'RecordSearchForm4
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RecordSearchForm4"
        Me.Text = Global.Microsoft.VisualBasic.ChrW(1040) & Global.Microsoft.VisualBasic.ChrW(1043) & Global.Microsoft.VisualBasic.ChrW(1045) & Global.Microsoft.VisualBasic.ChrW(1053) & Global.Microsoft.VisualBasic.ChrW(1058) & Global.Microsoft.VisualBasic.ChrW(1048)
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenButton As Digital.Controls.ButtonEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox3 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox2 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents MapButton As Digital.Controls.ButtonEx
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateBox5 As Digital.Controls.DateBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Friend WithEvents DocButton As Digital.Controls.ButtonEx
End Class
