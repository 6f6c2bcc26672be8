<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DetailsGroup = New System.Windows.Forms.GroupBox()
        Me.SelectLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.OpenLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.GroupCombo = New Digital.Controls.ComboBoxEx()
        Me.TypeDropDown = New Digital.Controls.DropDownEx()
        Me.ParentDropDown = New Digital.Controls.DropDownEx()
        Me.TextBoxEx11 = New Digital.Controls.TextBoxEx()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.IssueDateBox = New Digital.Controls.DateBox()
        Me.TextBoxEx9 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx10 = New Digital.Controls.TextBoxEx()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ActiveCheck = New System.Windows.Forms.CheckBox()
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxEx8 = New Digital.Controls.TextBoxEx()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CategoryCombo = New Digital.Controls.ComboBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ExpiryDateBox = New Digital.Controls.DateBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.StartDateBox = New Digital.Controls.DateBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CodeBox = New Digital.Controls.NumberBox()
        Me.ActionButton = New System.Windows.Forms.Button()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "search.PNG")
        Me.Images.Images.SetKeyName(1, "menu.PNG")
        Me.Images.Images.SetKeyName(2, "Mod_tron.png")
        Me.Images.Images.SetKeyName(3, "Mod_celc.png")
        Me.Images.Images.SetKeyName(4, "Mod_turb.png")
        Me.Images.Images.SetKeyName(5, "Mod_gruppi.png")
        Me.Images.Images.SetKeyName(6, "Rel_1in13s.png")
        Me.Images.Images.SetKeyName(7, "Rel_2div3s.png")
        Me.Images.Images.SetKeyName(8, "Rel_3in13s.png")
        Me.Images.Images.SetKeyName(9, "Rel_lim.png")
        Me.Images.Images.SetKeyName(10, "Rel_caldaie.png")
        Me.Images.Images.SetKeyName(11, "Rel_turbine.png")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Modifica '104-Interventi di manutenzione programmata sui Gruppi'"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroup)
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
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(199, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Numero"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 55)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(420, 20)
        Me.TextBoxEx1.TabIndex = 7
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Descrizione"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Oggetto"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.SelectLinkLabel)
        Me.DetailsGroup.Controls.Add(Me.OpenLinkLabel)
        Me.DetailsGroup.Controls.Add(Me.GroupCombo)
        Me.DetailsGroup.Controls.Add(Me.TypeDropDown)
        Me.DetailsGroup.Controls.Add(Me.ParentDropDown)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx11)
        Me.DetailsGroup.Controls.Add(Me.Label19)
        Me.DetailsGroup.Controls.Add(Me.Label14)
        Me.DetailsGroup.Controls.Add(Me.IssueDateBox)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx9)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx10)
        Me.DetailsGroup.Controls.Add(Me.Label16)
        Me.DetailsGroup.Controls.Add(Me.Label18)
        Me.DetailsGroup.Controls.Add(Me.ActiveCheck)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx6)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx5)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx4)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx3)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx7)
        Me.DetailsGroup.Controls.Add(Me.Label8)
        Me.DetailsGroup.Controls.Add(Me.Label9)
        Me.DetailsGroup.Controls.Add(Me.Label10)
        Me.DetailsGroup.Controls.Add(Me.Label11)
        Me.DetailsGroup.Controls.Add(Me.Label12)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx8)
        Me.DetailsGroup.Controls.Add(Me.Label13)
        Me.DetailsGroup.Controls.Add(Me.CategoryCombo)
        Me.DetailsGroup.Controls.Add(Me.Label7)
        Me.DetailsGroup.Controls.Add(Me.ExpiryDateBox)
        Me.DetailsGroup.Controls.Add(Me.Label6)
        Me.DetailsGroup.Controls.Add(Me.StartDateBox)
        Me.DetailsGroup.Controls.Add(Me.Label5)
        Me.DetailsGroup.Controls.Add(Me.CodeBox)
        Me.DetailsGroup.Controls.Add(Me.Label1)
        Me.DetailsGroup.Controls.Add(Me.Label2)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.DetailsGroup.Controls.Add(Me.Label3)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 15)
        Me.DetailsGroup.Name = "GroupBox1"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 330)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "Dati"
        '
        'SelectLinkLabel
        '
        Me.SelectLinkLabel.AutoSize = True
        Me.SelectLinkLabel.Location = New System.Drawing.Point(10, 243)
        Me.SelectLinkLabel.Name = "LinkLabel2"
        Me.SelectLinkLabel.Size = New System.Drawing.Size(110, 13)
        Me.SelectLinkLabel.TabIndex = 31
        Me.SelectLinkLabel.TabStop = True
        Me.SelectLinkLabel.Tag = "Rif_fasce_orarie"
        Me.SelectLinkLabel.Text = "Scheda Fasce orarie"
        '
        'OpenLinkLabel
        '
        Me.OpenLinkLabel.AutoSize = True
        Me.OpenLinkLabel.Location = New System.Drawing.Point(10, 216)
        Me.OpenLinkLabel.Name = "LinkLabel1"
        Me.OpenLinkLabel.Size = New System.Drawing.Size(96, 13)
        Me.OpenLinkLabel.TabIndex = 29
        Me.OpenLinkLabel.TabStop = True
        Me.OpenLinkLabel.Tag = "Rif_ore_standard"
        Me.OpenLinkLabel.Text = "Scheda Ore standard"
        '
        'GroupCombo
        '
        Me.GroupCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Alphanumeric
        Me.GroupCombo.DisplayMember = "TIPO_INTERVENTO.DESCRIZIONE"
        Me.GroupCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupCombo.FormattingEnabled = True
        Me.GroupCombo.Location = New System.Drawing.Point(265, 25)
        Me.GroupCombo.Name = "ComboBoxEx1"
        Me.GroupCombo.NotNull = True
        Me.GroupCombo.PrimaryKey = False
        Me.GroupCombo.SearchKey = False
        Me.GroupCombo.Size = New System.Drawing.Size(270, 21)
        Me.GroupCombo.TabIndex = 3
        Me.GroupCombo.Tag = "TIPO_INTERVENTO.DESCRIZIONE"
        Me.GroupCombo.ValueMember = "Codice"
        '
        'TypeDropDown
        '
        Me.TypeDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.TypeDropDown.DisplayMember = "TIPO_INTERVENTO.DESCRIZIONE"
        Me.TypeDropDown.FormattingEnabled = True
        Me.TypeDropDown.Location = New System.Drawing.Point(145, 240)
        Me.TypeDropDown.LookupMember = "TIPO_INTERVENTO.DESCRIZIONE"
        Me.TypeDropDown.MinSearchLength = 1
        Me.TypeDropDown.Name = "DropDownEx2"
        Me.TypeDropDown.NotNull = True
        Me.TypeDropDown.PrimaryKey = False
        Me.TypeDropDown.SearchKey = False
        Me.TypeDropDown.Size = New System.Drawing.Size(325, 21)
        Me.TypeDropDown.TabIndex = 32
        Me.TypeDropDown.TableName = "XUSR"
        Me.TypeDropDown.Tag = "Rif_fasce_orarie"
        Me.TypeDropDown.ValueMember = "Codice"
        '
        'ParentDropDown
        '
        Me.ParentDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ParentDropDown.DisplayMember = "TIPO_INTERVENTO.DESCRIZIONE"
        Me.ParentDropDown.FormattingEnabled = True
        Me.ParentDropDown.Location = New System.Drawing.Point(145, 213)
        Me.ParentDropDown.LookupMember = "TIPO_INTERVENTO.DESCRIZIONE"
        Me.ParentDropDown.MinSearchLength = 1
        Me.ParentDropDown.Name = "DropDownEx1"
        Me.ParentDropDown.NotNull = True
        Me.ParentDropDown.PrimaryKey = False
        Me.ParentDropDown.SearchKey = False
        Me.ParentDropDown.Size = New System.Drawing.Size(325, 21)
        Me.ParentDropDown.TabIndex = 30
        Me.ParentDropDown.TableName = "XUSR"
        Me.ParentDropDown.Tag = "Rif_ore_standard"
        Me.ParentDropDown.ValueMember = "Codice"
        '
        'TextBoxEx11
        '
        Me.TextBoxEx11.Location = New System.Drawing.Point(145, 293)
        Me.TextBoxEx11.Name = "TextBoxEx11"
        Me.TextBoxEx11.NotNull = False
        Me.TextBoxEx11.PrimaryKey = False
        Me.TextBoxEx11.SearchKey = False
        Me.TextBoxEx11.Size = New System.Drawing.Size(585, 20)
        Me.TextBoxEx11.TabIndex = 36
        Me.TextBoxEx11.Table = Nothing
        Me.TextBoxEx11.Tag = "Note"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 296)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Note"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Data preventivo"
        '
        'IssueDateBox
        '
        Me.IssueDateBox.CustomFormat = "dd/MM/yyyy"
        Me.IssueDateBox.DateValue = ""
        Me.IssueDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.IssueDateBox.Location = New System.Drawing.Point(145, 186)
        Me.IssueDateBox.Name = "DateBox3"
        Me.IssueDateBox.NotNull = False
        Me.IssueDateBox.NumericValue = ""
        Me.IssueDateBox.PrimaryKey = False
        Me.IssueDateBox.SearchKey = False
        Me.IssueDateBox.Size = New System.Drawing.Size(110, 20)
        Me.IssueDateBox.TabIndex = 26
        Me.IssueDateBox.Tag = "Data_preventivo"
        Me.IssueDateBox.Value = New Date(2012, 9, 20, 0, 0, 0, 0)
        '
        'TextBoxEx9
        '
        Me.TextBoxEx9.Location = New System.Drawing.Point(485, 190)
        Me.TextBoxEx9.Name = "TextBoxEx9"
        Me.TextBoxEx9.NotNull = True
        Me.TextBoxEx9.PrimaryKey = False
        Me.TextBoxEx9.SearchKey = False
        Me.TextBoxEx9.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx9.TabIndex = 28
        Me.TextBoxEx9.Table = Nothing
        Me.TextBoxEx9.Tag = "Responsabile"
        '
        'TextBoxEx10
        '
        Me.TextBoxEx10.Location = New System.Drawing.Point(145, 267)
        Me.TextBoxEx10.Name = "TextBoxEx10"
        Me.TextBoxEx10.NotNull = False
        Me.TextBoxEx10.PrimaryKey = False
        Me.TextBoxEx10.SearchKey = False
        Me.TextBoxEx10.Size = New System.Drawing.Size(325, 20)
        Me.TextBoxEx10.TabIndex = 34
        Me.TextBoxEx10.Table = Nothing
        Me.TextBoxEx10.Tag = "Riferimento_norma"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 270)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Norma"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(380, 190)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Responsabile"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ActiveCheck.Location = New System.Drawing.Point(540, 80)
        Me.ActiveCheck.Name = "CheckBox1"
        Me.ActiveCheck.Size = New System.Drawing.Size(110, 24)
        Me.ActiveCheck.TabIndex = 12
        Me.ActiveCheck.Tag = "Inhibito"
        Me.ActiveCheck.Text = "Inibita"
        Me.ActiveCheck.UseVisualStyleBackColor = True
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(485, 160)
        Me.TextBoxEx6.Name = "TextBoxEx6"
        Me.TextBoxEx6.NotNull = True
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = True
        Me.TextBoxEx6.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx6.TabIndex = 24
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = "Esecutore"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(115, 160)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = True
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = True
        Me.TextBoxEx5.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx5.TabIndex = 22
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "Descr_sottoservizio"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(485, 134)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx4.TabIndex = 20
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "Descr_tipo_codice"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 134)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx3.TabIndex = 18
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "Archivio"
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(485, 108)
        Me.TextBoxEx7.Name = "TextBoxEx7"
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = False
        Me.TextBoxEx7.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx7.TabIndex = 16
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = "Codice_tipo"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(380, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Codice"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Impianto"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(380, 137)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Archivio"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Tabella"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(380, 111)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Codice"
        '
        'TextBoxEx8
        '
        Me.TextBoxEx8.Location = New System.Drawing.Point(115, 108)
        Me.TextBoxEx8.Name = "TextBoxEx8"
        Me.TextBoxEx8.NotNull = False
        Me.TextBoxEx8.PrimaryKey = False
        Me.TextBoxEx8.SearchKey = False
        Me.TextBoxEx8.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxEx8.TabIndex = 14
        Me.TextBoxEx8.Table = Nothing
        Me.TextBoxEx8.Tag = "Codice_generale"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Torinot"
        '
        'CategoryCombo
        '
        Me.CategoryCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.CategoryCombo.DisplayMember = "TIPO_MODELLO.DESCRIZIONE"
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Location = New System.Drawing.Point(115, 81)
        Me.CategoryCombo.Name = "ComboBoxEx2"
        Me.CategoryCombo.NotNull = True
        Me.CategoryCombo.PrimaryKey = False
        Me.CategoryCombo.SearchKey = True
        Me.CategoryCombo.Size = New System.Drawing.Size(270, 21)
        Me.CategoryCombo.TabIndex = 11
        Me.CategoryCombo.Tag = "Tipo_modello"
        Me.CategoryCombo.ValueMember = "Codice"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Modello"
        '
        'ExpiryDateBox
        '
        Me.ExpiryDateBox.Checked = False
        Me.ExpiryDateBox.CustomFormat = "dd/MM/yyyy"
        Me.ExpiryDateBox.DateValue = ""
        Me.ExpiryDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ExpiryDateBox.Location = New System.Drawing.Point(635, 55)
        Me.ExpiryDateBox.Name = "DateBox2"
        Me.ExpiryDateBox.NotNull = False
        Me.ExpiryDateBox.NumericValue = ""
        Me.ExpiryDateBox.PrimaryKey = False
        Me.ExpiryDateBox.SearchKey = False
        Me.ExpiryDateBox.Size = New System.Drawing.Size(100, 20)
        Me.ExpiryDateBox.TabIndex = 9
        Me.ExpiryDateBox.Tag = "Scadenza"
        Me.ExpiryDateBox.Value = New Date(2012, 9, 20, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(540, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Data di scadenza"
        '
        'StartDateBox
        '
        Me.StartDateBox.CustomFormat = "dd/MM/yyyy"
        Me.StartDateBox.DateValue = ""
        Me.StartDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDateBox.Location = New System.Drawing.Point(635, 25)
        Me.StartDateBox.Name = "DateBox1"
        Me.StartDateBox.NotNull = False
        Me.StartDateBox.NumericValue = ""
        Me.StartDateBox.PrimaryKey = False
        Me.StartDateBox.SearchKey = False
        Me.StartDateBox.Size = New System.Drawing.Size(100, 20)
        Me.StartDateBox.TabIndex = 5
        Me.StartDateBox.Tag = "Data_registrazione"
        Me.StartDateBox.Value = New Date(2012, 9, 20, 0, 0, 0, 0)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(540, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data di creazione"
        '
        'CodeBox
        '
        Me.CodeBox.AllowNegative = False
        Me.CodeBox.AutoIncrement = False
        Me.CodeBox.DecimalLength = 0
        Me.CodeBox.FormatThousand = False
        Me.CodeBox.IntegerLength = 0
        Me.CodeBox.Location = New System.Drawing.Point(115, 25)
        Me.CodeBox.Multiline = True
        Me.CodeBox.Name = "NumberBox1"
        Me.CodeBox.NotNull = True
        Me.CodeBox.Number = 0
        Me.CodeBox.PrimaryKey = True
        Me.CodeBox.SearchKey = False
        Me.CodeBox.Size = New System.Drawing.Size(65, 20)
        Me.CodeBox.TabIndex = 1
        Me.CodeBox.Table = Nothing
        Me.CodeBox.Tag = "Codice"
        Me.CodeBox.Text = "0"
        Me.CodeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CodeBox.Value = "0"
        '
        'ActionButton
        '
        Me.ActionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ActionButton.Image = Global.Dalsano.ImageResources.GetImage46()
        Me.ActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ActionButton.Location = New System.Drawing.Point(275, 430)
        Me.ActionButton.Name = "MenuButton"
        Me.ActionButton.Size = New System.Drawing.Size(85, 24)
        Me.ActionButton.TabIndex = 13
        Me.ActionButton.Text = "Menù"
        Me.ActionButton.UseVisualStyleBackColor = True
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.EditMenuItem, Me.DeleteMenuItem})
        Me.ContextMenu.Name = "rowMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(170, 70)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = Global.Dalsano.ImageResources.GetImage46()
        Me.AddMenuItem.Name = "PopupMenuItem1"
        Me.AddMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AddMenuItem.Tag = "1"
        Me.AddMenuItem.Text = "Aggiungi tipo modello"
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Image = Global.Dalsano.ImageResources.GetImage14()
        Me.EditMenuItem.Name = "PopupMenuItem2"
        Me.EditMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.EditMenuItem.Tag = "2"
        Me.EditMenuItem.Text = "Rinomina tipo modello"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = Global.Dalsano.ImageResources.GetImage12()
        Me.DeleteMenuItem.Name = "PopupMenuItem3"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DeleteMenuItem.Tag = "3"
        Me.DeleteMenuItem.Text = "Elimina tipo modello"
        '
        'ItemForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.ActionButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm104"
        Me.PopupControl = Me.ContextMenu
        Me.Text = "Modifica '104-Interventi di manutenzione programmata sui Gruppi'"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.ActionButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.ContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CodeBox As Digital.Controls.NumberBox
    Friend WithEvents ExpiryDateBox As Digital.Controls.DateBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents StartDateBox As Digital.Controls.DateBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CategoryCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Private WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents IssueDateBox As Digital.Controls.DateBox
    Private WithEvents TextBoxEx9 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx11 As Digital.Controls.TextBoxEx
    Private WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TypeDropDown As Digital.Controls.DropDownEx
    Friend WithEvents ParentDropDown As Digital.Controls.DropDownEx
    Friend WithEvents GroupCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend Shadows WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents SelectLinkLabel As System.Windows.Forms.LinkLabel

End Class
