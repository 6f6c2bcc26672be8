Imports Digital.Forms
Imports Digital.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DocumentDetailForm
    Inherits Digital.Forms.FrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentDetailForm))
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ListView1 = New Digital.Controls.ListViewEx
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.NumberBox7 = New Digital.Controls.NumberBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.NumberBox6 = New Digital.Controls.NumberBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabelEx1 = New Digital.Controls.LabelEx
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.NumberBox4 = New Digital.Controls.NumberBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.NumberBox3 = New Digital.Controls.NumberBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumberBox2 = New Digital.Controls.NumberBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.Descr4 = New Digital.Controls.LabelEx
        Me.Descr3 = New Digital.Controls.LabelEx
        Me.Descr2 = New Digital.Controls.LabelEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.DateBox4 = New Digital.Controls.DateBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.MainPanel.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(816, 412)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "s182.png")
        Me.Images.Images.SetKeyName(1, "s184.png")
        Me.Images.Images.SetKeyName(2, "s202.png")
        Me.Images.Images.SetKeyName(3, "s211.png")
        Me.Images.Images.SetKeyName(4, "s213.png")
        Me.Images.Images.SetKeyName(5, "s48.png")
        Me.Images.Images.SetKeyName(6, "s50.png")
        Me.Images.Images.SetKeyName(7, "s109.png")
        Me.Images.Images.SetKeyName(8, "s111.png")
        Me.Images.Images.SetKeyName(9, "s126.png")
        Me.Images.Images.SetKeyName(10, "s128.png")
        Me.Images.Images.SetKeyName(11, "s16.png")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(816, 15)
        Me.GraphicLabel1.Text = "Assegni in possesso del titolare"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 467)
        Me.GraphicLabel2.Size = New System.Drawing.Size(816, 15)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox5)
        Me.MainPanel.Controls.Add(Me.GroupBox3)
        Me.MainPanel.Controls.Add(Me.GroupBox2)
        Me.MainPanel.Size = New System.Drawing.Size(816, 412)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(720, 487)
        Me.ExitButton.TabIndex = 8
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(630, 487)
        Me.OkButton.TabIndex = 7
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 487)
        Me.GuideButton.TabIndex = 4
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject("TabImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, "s40.png")
        Me.TabImages.Images.SetKeyName(1, "s38.png")
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(ImageResources.GetImage42(), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(225, 485)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Tag = "DOCUMENTI"
        Me.Button1.Text = "Documenti"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(ImageResources.GetImage43(), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(355, 485)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 24)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Preview"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.ListView1)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 245)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(792, 110)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Documenti"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.None
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(10, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(772, 75)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(454, 45)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(256, 46)
        Me.TextBoxEx2.TabIndex = 13
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "DESCRSTATOFT"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(451, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Note"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NumberBox7)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.NumberBox6)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.LabelEx1)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.LinkLabel1)
        Me.GroupBox3.Controls.Add(Me.NumberBox4)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.NumberBox1)
        Me.GroupBox3.Controls.Add(Me.NumberBox3)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.NumberBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(793, 105)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Generalita"
        '
        'NumberBox7
        '
        Me.NumberBox7.AllowNegative = False
        Me.NumberBox7.AutoIncrement = False
        Me.NumberBox7.DecimalLength = 0
        Me.NumberBox7.FormatThousand = False
        Me.NumberBox7.IntegerLength = 0
        Me.NumberBox7.Location = New System.Drawing.Point(215, 75)
        Me.NumberBox7.Multiline = True
        Me.NumberBox7.Name = "NumberBox7"
        Me.NumberBox7.NotNull = True
        Me.NumberBox7.Number = 0
        Me.NumberBox7.PrimaryKey = False
        Me.NumberBox7.SearchKey = True
        Me.NumberBox7.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox7.TabIndex = 7
        Me.NumberBox7.Table = Nothing
        Me.NumberBox7.Tag = "TITOLOESTRATTO"
        Me.NumberBox7.Text = ""
        Me.NumberBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox7.Value = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Titolo estratto conto parziale"
        '
        'NumberBox6
        '
        Me.NumberBox6.AllowNegative = False
        Me.NumberBox6.AutoIncrement = False
        Me.NumberBox6.DecimalLength = 0
        Me.NumberBox6.FormatThousand = False
        Me.NumberBox6.IntegerLength = 0
        Me.NumberBox6.Location = New System.Drawing.Point(165, 75)
        Me.NumberBox6.Multiline = True
        Me.NumberBox6.Name = "NumberBox6"
        Me.NumberBox6.NotNull = True
        Me.NumberBox6.Number = 0
        Me.NumberBox6.PrimaryKey = False
        Me.NumberBox6.SearchKey = True
        Me.NumberBox6.Size = New System.Drawing.Size(45, 20)
        Me.NumberBox6.TabIndex = 6
        Me.NumberBox6.Table = Nothing
        Me.NumberBox6.Tag = "ANNOESTRATTO"
        Me.NumberBox6.Text = ""
        Me.NumberBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox6.Value = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(290, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Anno precedente"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.None
        Me.ComboBoxEx1.DisplayMember = "CONTATTO"
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(381, 25)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.NotNull = True
        Me.ComboBoxEx1.PrimaryKey = False
        Me.ComboBoxEx1.SearchKey = True
        Me.ComboBoxEx1.Size = New System.Drawing.Size(260, 21)
        Me.ComboBoxEx1.TabIndex = 9
        Me.ComboBoxEx1.Tag = "CONTATTO"
        Me.ComboBoxEx1.ValueMember = "RIFERIMENTO"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(532, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Gruppo Contabile"
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.Color.White
        Me.LabelEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelEx1.Location = New System.Drawing.Point(641, 50)
        Me.LabelEx1.LookupCode = "CODICE"
        Me.LabelEx1.LookupValue = "DESCR"
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(141, 20)
        Me.LabelEx1.TabIndex = 12
        Me.LabelEx1.Table = Nothing
        Me.LabelEx1.Tag = "GRUPPOCONTABILE"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(289, 51)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(106, 19)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Tag = "SALDOEFFETTIVO"
        Me.CheckBox1.Text = "Saldo effettivo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(381, 75)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx1.TabIndex = 14
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "SERIE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(290, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Serie di bilancio"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(638, 80)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(39, 13)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visualizza estratto conto"
        '
        'NumberBox4
        '
        Me.NumberBox4.AllowNegative = False
        Me.NumberBox4.AutoIncrement = False
        Me.NumberBox4.DecimalLength = 0
        Me.NumberBox4.FormatThousand = False
        Me.NumberBox4.IntegerLength = 0
        Me.NumberBox4.Location = New System.Drawing.Point(722, 75)
        Me.NumberBox4.Multiline = True
        Me.NumberBox4.Name = "NumberBox4"
        Me.NumberBox4.NotNull = True
        Me.NumberBox4.Number = 0
        Me.NumberBox4.PrimaryKey = False
        Me.NumberBox4.SearchKey = False
        Me.NumberBox4.Size = New System.Drawing.Size(60, 20)
        Me.NumberBox4.TabIndex = 16
        Me.NumberBox4.Table = Nothing
        Me.NumberBox4.Tag = "NUMERO"
        Me.NumberBox4.Text = ""
        Me.NumberBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox4.Value = ""
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numero"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(165, 25)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(70, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "RIFERIMENTO"
        Me.NumberBox1.Text = ""
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = ""
        '
        'NumberBox3
        '
        Me.NumberBox3.AllowNegative = False
        Me.NumberBox3.AutoIncrement = False
        Me.NumberBox3.DecimalLength = 0
        Me.NumberBox3.FormatThousand = False
        Me.NumberBox3.IntegerLength = 0
        Me.NumberBox3.Location = New System.Drawing.Point(215, 50)
        Me.NumberBox3.Multiline = True
        Me.NumberBox3.Name = "NumberBox3"
        Me.NumberBox3.NotNull = True
        Me.NumberBox3.Number = 0
        Me.NumberBox3.PrimaryKey = False
        Me.NumberBox3.SearchKey = False
        Me.NumberBox3.Size = New System.Drawing.Size(50, 20)
        Me.NumberBox3.TabIndex = 4
        Me.NumberBox3.Table = Nothing
        Me.NumberBox3.Tag = "ANNOCONTABILE"
        Me.NumberBox3.Text = ""
        Me.NumberBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox3.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Anno di competenza"
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(165, 50)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = "NumberBox2"
        Me.NumberBox2.NotNull = True
        Me.NumberBox2.Number = 0
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = False
        Me.NumberBox2.Size = New System.Drawing.Size(45, 20)
        Me.NumberBox2.TabIndex = 3
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = "ANNO"
        Me.NumberBox2.Text = ""
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DateBox1)
        Me.GroupBox2.Controls.Add(Me.Descr4)
        Me.GroupBox2.Controls.Add(Me.Descr3)
        Me.GroupBox2.Controls.Add(Me.Descr2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBoxEx2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.DateBox2)
        Me.GroupBox2.Controls.Add(Me.DateBox4)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 122)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(792, 111)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Valutazione"
        '
        'DateBox1
        '
        Me.DateBox1.CustomFormat = "dd/MM/yyyy"
        Me.DateBox1.DateValue = ""
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox1.Location = New System.Drawing.Point(150, 18)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = True
        Me.DateBox1.NumericValue = ""
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(100, 20)
        Me.DateBox1.TabIndex = 1
        Me.DateBox1.Tag = "DATASPESE"
        Me.DateBox1.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'Descr4
        '
        Me.Descr4.BackColor = System.Drawing.Color.White
        Me.Descr4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descr4.Location = New System.Drawing.Point(340, 71)
        Me.Descr4.LookupCode = "CODICE"
        Me.Descr4.LookupValue = "DESCR"
        Me.Descr4.Name = "Descr4"
        Me.Descr4.Size = New System.Drawing.Size(91, 20)
        Me.Descr4.TabIndex = 11
        Me.Descr4.Table = Nothing
        Me.Descr4.Tag = ""
        Me.Descr4.Text = ""
        Me.Descr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Descr3
        '
        Me.Descr3.BackColor = System.Drawing.Color.White
        Me.Descr3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descr3.Location = New System.Drawing.Point(340, 45)
        Me.Descr3.LookupCode = "CODICE"
        Me.Descr3.LookupValue = "DESCR"
        Me.Descr3.Name = "Descr3"
        Me.Descr3.Size = New System.Drawing.Size(91, 20)
        Me.Descr3.TabIndex = 9
        Me.Descr3.Table = Nothing
        Me.Descr3.Tag = ""
        Me.Descr3.Text = ""
        Me.Descr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Descr2
        '
        Me.Descr2.BackColor = System.Drawing.Color.White
        Me.Descr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descr2.Location = New System.Drawing.Point(340, 20)
        Me.Descr2.LookupCode = "CODICE"
        Me.Descr2.LookupValue = "DESCR"
        Me.Descr2.Name = "Descr2"
        Me.Descr2.Size = New System.Drawing.Size(91, 20)
        Me.Descr2.TabIndex = 7
        Me.Descr2.Table = Nothing
        Me.Descr2.Tag = ""
        Me.Descr2.Text = ""
        Me.Descr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(261, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Listino"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(261, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Da"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(261, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Condizione"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Data"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Al netto spese e"
        '
        'DateBox2
        '
        Me.DateBox2.CustomFormat = "dd/MM/yyyy"
        Me.DateBox2.DateValue = ""
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox2.Location = New System.Drawing.Point(150, 45)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = True
        Me.DateBox2.NumericValue = ""
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(100, 20)
        Me.DateBox2.TabIndex = 3
        Me.DateBox2.Tag = "DATASCADENZA"
        Me.DateBox2.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'DateBox4
        '
        Me.DateBox4.CustomFormat = "dd/MM/yyyy"
        Me.DateBox4.DateValue = ""
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox4.Location = New System.Drawing.Point(150, 71)
        Me.DateBox4.Name = "DateBox4"
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = ""
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(100, 20)
        Me.DateBox4.TabIndex = 5
        Me.DateBox4.Tag = "DATASPESE"
        Me.DateBox4.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(15, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Data scadenza"
        '
        'DocumentDetailForm
        '
        Me.ClientSize = New System.Drawing.Size(816, 513)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm430"
        Me.Text = "Aggiunta di una fattura"
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.Button2, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents NumberBox4 As Digital.Controls.NumberBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents NumberBox3 As Digital.Controls.NumberBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Descr4 As Digital.Controls.LabelEx
    Friend WithEvents Descr3 As Digital.Controls.LabelEx
    Friend WithEvents Descr2 As Digital.Controls.LabelEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelEx1 As Digital.Controls.LabelEx
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents NumberBox7 As Digital.Controls.NumberBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumberBox6 As Digital.Controls.NumberBox
End Class
