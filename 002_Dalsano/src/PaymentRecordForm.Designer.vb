<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentRecordForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentRecordForm))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrimaryKeyBox = New Digital.Controls.NumberBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PrimaryDateBox = New Digital.Controls.DateBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx()
        Me.MainGroupBox = New System.Windows.Forms.GroupBox()
        Me.ItemsGroupBox = New System.Windows.Forms.GroupBox()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.SecondaryListView = New Digital.Controls.ListViewEx()
        Me.PrimaryListView = New Digital.Controls.ListViewEx()
        Me.ErrorMessageLabel = New System.Windows.Forms.Label()
        Me.TotalsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AmountNumberBox = New Digital.Controls.NumberBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TypeComboBox = New Digital.Controls.ComboBoxEx()
        Me.DetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.SearchYearBox = New Digital.Controls.NumberBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SearchNumberBox = New Digital.Controls.NumberBox()
        Me.LinkedDropDown = New Digital.Controls.DropDownEx()
        Me.DetailsLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.TypeLookupLabel = New Digital.Controls.LabelEx()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ReceiptNumberBox = New Digital.Controls.NumberBox()
        Me.ReasonLookupLabel = New Digital.Controls.LabelEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.YearBox = New Digital.Controls.NumberBox()
        Me.DatesGroupBox = New System.Windows.Forms.GroupBox()
        Me.ReportDateBox = New Digital.Controls.DateBox()
        Me.DateBox2 = New Digital.Controls.DateBox()
        Me.StatusLookupLabel = New Digital.Controls.LabelEx()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.ToolTipProvider = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        Me.ItemsGroupBox.SuspendLayout()
        Me.TotalsGroupBox.SuspendLayout()
        Me.DetailsGroupBox.SuspendLayout()
        Me.DatesGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(816, 412)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Indietro.ico")
        Me.Images.Images.SetKeyName(1, "")
        Me.Images.Images.SetKeyName(2, "Freccia1Gialla.bmp")
        Me.Images.Images.SetKeyName(3, "Elimina.bmp")
        Me.Images.Images.SetKeyName(4, "Esci.ico")
        Me.Images.Images.SetKeyName(5, "First.bmp")
        Me.Images.Images.SetKeyName(6, "Inizio.bmp")
        Me.Images.Images.SetKeyName(7, "Last.bmp")
        Me.Images.Images.SetKeyName(8, "Fine.bmp")
        Me.Images.Images.SetKeyName(9, "Förster.ico")
        Me.Images.Images.SetKeyName(10, "ico.ico")
        Me.Images.Images.SetKeyName(11, "cal.ico")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(816, 15)
        Me.GraphicLabel1.Text = "Inserimento pagamenti e rateazioni utenze condominiali"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 467)
        Me.GraphicLabel2.Size = New System.Drawing.Size(816, 15)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MainGroupBox)
        Me.MainPanel.Size = New System.Drawing.Size(816, 412)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(721, 487)
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(630, 487)
        Me.OkButton.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Cond"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numero"
        '
        'PrimaryKeyBox
        '
        Me.PrimaryKeyBox.AllowNegative = False
        Me.PrimaryKeyBox.AutoIncrement = False
        Me.PrimaryKeyBox.DecimalLength = 0
        Me.PrimaryKeyBox.FormatThousand = False
        Me.PrimaryKeyBox.IntegerLength = 0
        Me.PrimaryKeyBox.Location = New System.Drawing.Point(75, 21)
        Me.PrimaryKeyBox.Multiline = True
        Me.PrimaryKeyBox.Name = "PrimaryKeyBox"
        Me.PrimaryKeyBox.NotNull = True
        Me.PrimaryKeyBox.Number = 0
        Me.PrimaryKeyBox.PrimaryKey = True
        Me.PrimaryKeyBox.SearchKey = False
        Me.PrimaryKeyBox.Size = New System.Drawing.Size(60, 20)
        Me.PrimaryKeyBox.TabIndex = 1
        Me.PrimaryKeyBox.Table = Nothing
        Me.PrimaryKeyBox.Tag = "autonumber"
        Me.PrimaryKeyBox.Text = ""
        Me.PrimaryKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PrimaryKeyBox.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Data pagamento"
        '
        'PrimaryDateBox
        '
        Me.PrimaryDateBox.CustomFormat = Nothing
        Me.PrimaryDateBox.DateValue = String.Empty
        Me.PrimaryDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.PrimaryDateBox.Location = New System.Drawing.Point(150, 47)
        Me.PrimaryDateBox.Name = "PrimaryDateBox"
        Me.PrimaryDateBox.NotNull = True
        Me.PrimaryDateBox.NumericValue = String.Empty
        Me.PrimaryDateBox.PrimaryKey = False
        Me.PrimaryDateBox.SearchKey = False
        Me.PrimaryDateBox.Size = New System.Drawing.Size(100, 20)
        Me.PrimaryDateBox.TabIndex = 3
        Me.PrimaryDateBox.Tag = "Bollette_Utenze.data"
        Me.PrimaryDateBox.Value = New Date(2009, 4, 27, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Data pagamento"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(94, 73)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(386, 46)
        Me.TextBoxEx2.TabIndex = 5
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "Bollette_Utenze.descrizione"
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroupBox.Controls.Add(Me.ItemsGroupBox)
        Me.MainGroupBox.Controls.Add(Me.TotalsGroupBox)
        Me.MainGroupBox.Controls.Add(Me.DetailsGroupBox)
        Me.MainGroupBox.Controls.Add(Me.DatesGroupBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(10, 10)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(801, 395)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Scadenze"
        '
        'ItemsGroupBox
        '
        Me.ItemsGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsGroupBox.Controls.Add(Me.RemoveButton)
        Me.ItemsGroupBox.Controls.Add(Me.AddButton)
        Me.ItemsGroupBox.Controls.Add(Me.HintLabel)
        Me.ItemsGroupBox.Controls.Add(Me.SecondaryListView)
        Me.ItemsGroupBox.Controls.Add(Me.PrimaryListView)
        Me.ItemsGroupBox.Controls.Add(Me.ErrorMessageLabel)
        Me.ItemsGroupBox.Location = New System.Drawing.Point(11, 249)
        Me.ItemsGroupBox.Name = "ItemsGroupBox"
        Me.ItemsGroupBox.Size = New System.Drawing.Size(779, 135)
        Me.ItemsGroupBox.TabIndex = 3
        Me.ItemsGroupBox.TabStop = False
        Me.ItemsGroupBox.Text = "Allegati"
        '
        'RemoveButton
        '
        Me.RemoveButton.Image = CType(ImageResources.GetImage21(), System.Drawing.Image)
        Me.RemoveButton.Location = New System.Drawing.Point(369, 95)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(33, 24)
        Me.RemoveButton.TabIndex = 3
        Me.RemoveButton.Tag = "DOWN"
        Me.ToolTipProvider.SetToolTip(Me.RemoveButton, "Inserisci tariffa annuale")
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Image = CType(ImageResources.GetImage17(), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(369, 68)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(33, 24)
        Me.AddButton.TabIndex = 2
        Me.AddButton.Tag = "UP"
        Me.ToolTipProvider.SetToolTip(Me.AddButton, "Inserisci tariffa annuale")
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.ForeColor = System.Drawing.Color.Teal
        Me.HintLabel.Location = New System.Drawing.Point(405, 22)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(90, 13)
        Me.HintLabel.TabIndex = 4
        Me.HintLabel.Text = "Altri allegati"
        '
        'SecondaryListView
        '
        Me.SecondaryListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SecondaryListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
        Me.SecondaryListView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SecondaryListView.FullRowSelect = True
        Me.SecondaryListView.GridLines = True
        Me.SecondaryListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.SecondaryListView.HideSelection = False
        Me.SecondaryListView.Location = New System.Drawing.Point(408, 45)
        Me.SecondaryListView.MultiSelect = False
        Me.SecondaryListView.Name = "SecondaryListView"
        Me.SecondaryListView.Size = New System.Drawing.Size(351, 74)
        Me.SecondaryListView.TabIndex = 5
        Me.SecondaryListView.UseCompatibleStateImageBehavior = False
        Me.SecondaryListView.View = System.Windows.Forms.View.Details
        '
        'PrimaryListView
        '
        Me.PrimaryListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrimaryListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
        Me.PrimaryListView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrimaryListView.FullRowSelect = True
        Me.PrimaryListView.GridLines = True
        Me.PrimaryListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.PrimaryListView.HideSelection = False
        Me.PrimaryListView.Location = New System.Drawing.Point(14, 45)
        Me.PrimaryListView.MultiSelect = False
        Me.PrimaryListView.Name = "PrimaryListView"
        Me.PrimaryListView.Size = New System.Drawing.Size(350, 74)
        Me.PrimaryListView.TabIndex = 1
        Me.PrimaryListView.UseCompatibleStateImageBehavior = False
        Me.PrimaryListView.View = System.Windows.Forms.View.Details
        '
        'ErrorMessageLabel
        '
        Me.ErrorMessageLabel.AutoSize = True
        Me.ErrorMessageLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.ErrorMessageLabel.Location = New System.Drawing.Point(11, 22)
        Me.ErrorMessageLabel.Name = "ErrorMessageLabel"
        Me.ErrorMessageLabel.Size = New System.Drawing.Size(94, 13)
        Me.ErrorMessageLabel.TabIndex = 0
        Me.ErrorMessageLabel.Text = "Documenti principali"
        '
        'TotalsGroupBox
        '
        Me.TotalsGroupBox.Controls.Add(Me.Label3)
        Me.TotalsGroupBox.Controls.Add(Me.TextBoxEx2)
        Me.TotalsGroupBox.Controls.Add(Me.AmountNumberBox)
        Me.TotalsGroupBox.Controls.Add(Me.Label7)
        Me.TotalsGroupBox.Controls.Add(Me.Label16)
        Me.TotalsGroupBox.Controls.Add(Me.TypeComboBox)
        Me.TotalsGroupBox.Location = New System.Drawing.Point(290, 111)
        Me.TotalsGroupBox.Name = "TotalsGroupBox"
        Me.TotalsGroupBox.Size = New System.Drawing.Size(500, 130)
        Me.TotalsGroupBox.TabIndex = 2
        Me.TotalsGroupBox.TabStop = False
        Me.TotalsGroupBox.Text = "Descrizione"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Note"
        '
        'AmountNumberBox
        '
        Me.AmountNumberBox.AllowNegative = False
        Me.AmountNumberBox.AutoIncrement = False
        Me.AmountNumberBox.DecimalLength = 2
        Me.AmountNumberBox.FormatThousand = False
        Me.AmountNumberBox.IntegerLength = 0
        Me.AmountNumberBox.Location = New System.Drawing.Point(94, 47)
        Me.AmountNumberBox.Multiline = True
        Me.AmountNumberBox.Name = "AmountNumberBox"
        Me.AmountNumberBox.NotNull = False
        Me.AmountNumberBox.Number = 0
        Me.AmountNumberBox.PrimaryKey = False
        Me.AmountNumberBox.SearchKey = False
        Me.AmountNumberBox.Size = New System.Drawing.Size(89, 20)
        Me.AmountNumberBox.TabIndex = 3
        Me.AmountNumberBox.Table = Nothing
        Me.AmountNumberBox.Tag = "Bollette_Utenze.totale"
        Me.AmountNumberBox.Text = ""
        Me.AmountNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountNumberBox.Value = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Importo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Tipo spettanza"
        '
        'TypeComboBox
        '
        Me.TypeComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Number
        Me.TypeComboBox.DisplayMember = "descrizione"
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Location = New System.Drawing.Point(94, 21)
        Me.TypeComboBox.Name = "TypeComboBox"
        Me.TypeComboBox.NotNull = True
        Me.TypeComboBox.PrimaryKey = False
        Me.TypeComboBox.SearchKey = False
        Me.TypeComboBox.Size = New System.Drawing.Size(386, 21)
        Me.TypeComboBox.TabIndex = 1
        Me.TypeComboBox.Tag = "ID_tipololettura"
        Me.TypeComboBox.ValueMember = "autonumber"
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.Controls.Add(Me.SearchYearBox)
        Me.DetailsGroupBox.Controls.Add(Me.Label13)
        Me.DetailsGroupBox.Controls.Add(Me.SearchNumberBox)
        Me.DetailsGroupBox.Controls.Add(Me.LinkedDropDown)
        Me.DetailsGroupBox.Controls.Add(Me.DetailsLinkLabel)
        Me.DetailsGroupBox.Controls.Add(Me.TypeLookupLabel)
        Me.DetailsGroupBox.Controls.Add(Me.Label9)
        Me.DetailsGroupBox.Controls.Add(Me.Label1)
        Me.DetailsGroupBox.Controls.Add(Me.PrimaryKeyBox)
        Me.DetailsGroupBox.Controls.Add(Me.Label4)
        Me.DetailsGroupBox.Controls.Add(Me.ReceiptNumberBox)
        Me.DetailsGroupBox.Controls.Add(Me.ReasonLookupLabel)
        Me.DetailsGroupBox.Controls.Add(Me.Label6)
        Me.DetailsGroupBox.Controls.Add(Me.YearBox)
        Me.DetailsGroupBox.Location = New System.Drawing.Point(11, 23)
        Me.DetailsGroupBox.Name = "DetailsGroupBox"
        Me.DetailsGroupBox.Size = New System.Drawing.Size(779, 82)
        Me.DetailsGroupBox.TabIndex = 0
        Me.DetailsGroupBox.TabStop = False
        Me.DetailsGroupBox.Text = "Condomino"
        '
        'SearchYearBox
        '
        Me.SearchYearBox.AllowNegative = False
        Me.SearchYearBox.AutoIncrement = False
        Me.SearchYearBox.DecimalLength = 0
        Me.SearchYearBox.FormatThousand = False
        Me.SearchYearBox.IntegerLength = 0
        Me.SearchYearBox.Location = New System.Drawing.Point(360, 48)
        Me.SearchYearBox.Multiline = True
        Me.SearchYearBox.Name = "SearchYearBox"
        Me.SearchYearBox.NotNull = True
        Me.SearchYearBox.Number = 0
        Me.SearchYearBox.PrimaryKey = False
        Me.SearchYearBox.SearchKey = True
        Me.SearchYearBox.Size = New System.Drawing.Size(50, 20)
        Me.SearchYearBox.TabIndex = 11
        Me.SearchYearBox.Table = Nothing
        Me.SearchYearBox.Tag = "v_ripartizioni_totale_condomini.numtabella"
        Me.SearchYearBox.Text = ""
        Me.SearchYearBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SearchYearBox.Value = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(171, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Numero coeff.spese comuni"
        '
        'SearchNumberBox
        '
        Me.SearchNumberBox.AllowNegative = False
        Me.SearchNumberBox.AutoIncrement = False
        Me.SearchNumberBox.DecimalLength = 0
        Me.SearchNumberBox.FormatThousand = False
        Me.SearchNumberBox.IntegerLength = 0
        Me.SearchNumberBox.Location = New System.Drawing.Point(310, 48)
        Me.SearchNumberBox.Multiline = True
        Me.SearchNumberBox.Name = "SearchNumberBox"
        Me.SearchNumberBox.NotNull = True
        Me.SearchNumberBox.Number = 0
        Me.SearchNumberBox.PrimaryKey = False
        Me.SearchNumberBox.SearchKey = True
        Me.SearchNumberBox.Size = New System.Drawing.Size(45, 20)
        Me.SearchNumberBox.TabIndex = 10
        Me.SearchNumberBox.Table = Nothing
        Me.SearchNumberBox.Tag = "v_ripartizioni_totale_condomini.riga"
        Me.SearchNumberBox.Text = ""
        Me.SearchNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SearchNumberBox.Value = ""
        '
        'LinkedDropDown
        '
        Me.LinkedDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Number
        Me.LinkedDropDown.DisplayMember = "denominazione"
        Me.LinkedDropDown.FormattingEnabled = True
        Me.LinkedDropDown.Location = New System.Drawing.Point(525, 19)
        Me.LinkedDropDown.LookupMember = "denominazione"
        Me.LinkedDropDown.MinSearchLength = 1
        Me.LinkedDropDown.Name = "LinkedDropDown"
        Me.LinkedDropDown.NotNull = True
        Me.LinkedDropDown.PrimaryKey = False
        Me.LinkedDropDown.SearchKey = True
        Me.LinkedDropDown.Size = New System.Drawing.Size(234, 21)
        Me.LinkedDropDown.TabIndex = 6
        Me.LinkedDropDown.TableName = "Condomini"
        Me.LinkedDropDown.Tag = "ID_tabella"
        Me.LinkedDropDown.ValueMember = "autonumber"
        '
        'DetailsLinkLabel
        '
        Me.DetailsLinkLabel.AutoSize = True
        Me.DetailsLinkLabel.Location = New System.Drawing.Point(420, 23)
        Me.DetailsLinkLabel.Name = "DetailsLinkLabel"
        Me.DetailsLinkLabel.Size = New System.Drawing.Size(67, 13)
        Me.DetailsLinkLabel.TabIndex = 5
        Me.DetailsLinkLabel.TabStop = True
        Me.DetailsLinkLabel.Tag = "clienti.codiceCliente"
        Me.DetailsLinkLabel.Text = "Condomino"
        '
        'TypeLookupLabel
        '
        Me.TypeLookupLabel.BackColor = System.Drawing.Color.White
        Me.TypeLookupLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypeLookupLabel.Location = New System.Drawing.Point(75, 48)
        Me.TypeLookupLabel.LookupCode = "Cliente.Denominazione"
        Me.TypeLookupLabel.LookupValue = "Cliente.autonumber"
        Me.TypeLookupLabel.Name = "TypeLookupLabel"
        Me.TypeLookupLabel.Size = New System.Drawing.Size(90, 20)
        Me.TypeLookupLabel.TabIndex = 8
        Me.TypeLookupLabel.Table = Nothing
        Me.TypeLookupLabel.Tag = ""
        Me.TypeLookupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Codice"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(420, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Nr. quote millesimali"
        '
        'ReceiptNumberBox
        '
        Me.ReceiptNumberBox.AllowNegative = False
        Me.ReceiptNumberBox.AutoIncrement = False
        Me.ReceiptNumberBox.DecimalLength = 0
        Me.ReceiptNumberBox.FormatThousand = False
        Me.ReceiptNumberBox.IntegerLength = 0
        Me.ReceiptNumberBox.Location = New System.Drawing.Point(360, 20)
        Me.ReceiptNumberBox.Multiline = True
        Me.ReceiptNumberBox.Name = "ReceiptNumberBox"
        Me.ReceiptNumberBox.NotNull = True
        Me.ReceiptNumberBox.Number = 0
        Me.ReceiptNumberBox.PrimaryKey = False
        Me.ReceiptNumberBox.SearchKey = True
        Me.ReceiptNumberBox.Size = New System.Drawing.Size(50, 20)
        Me.ReceiptNumberBox.TabIndex = 4
        Me.ReceiptNumberBox.Table = Nothing
        Me.ReceiptNumberBox.Tag = "Ripartizioni_totale_condomini.totale"
        Me.ReceiptNumberBox.Text = ""
        Me.ReceiptNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ReceiptNumberBox.Value = ""
        '
        'ReasonLookupLabel
        '
        Me.ReasonLookupLabel.BackColor = System.Drawing.Color.White
        Me.ReasonLookupLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReasonLookupLabel.Location = New System.Drawing.Point(525, 48)
        Me.ReasonLookupLabel.LookupCode = "Cliente.Denominazione"
        Me.ReasonLookupLabel.LookupValue = "Cliente.autonumber"
        Me.ReasonLookupLabel.Name = "ReasonLookupLabel"
        Me.ReasonLookupLabel.Size = New System.Drawing.Size(130, 20)
        Me.ReasonLookupLabel.TabIndex = 13
        Me.ReasonLookupLabel.Table = Nothing
        Me.ReasonLookupLabel.Tag = "v_ripartizioni_totale_condomini.desc_tabella"
        Me.ReasonLookupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(171, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Numero condomini"
        '
        'YearBox
        '
        Me.YearBox.AllowNegative = False
        Me.YearBox.AutoIncrement = False
        Me.YearBox.DecimalLength = 0
        Me.YearBox.FormatThousand = False
        Me.YearBox.IntegerLength = 0
        Me.YearBox.Location = New System.Drawing.Point(310, 20)
        Me.YearBox.Multiline = True
        Me.YearBox.Name = "YearBox"
        Me.YearBox.NotNull = True
        Me.YearBox.Number = 0
        Me.YearBox.PrimaryKey = False
        Me.YearBox.SearchKey = True
        Me.YearBox.Size = New System.Drawing.Size(45, 20)
        Me.YearBox.TabIndex = 3
        Me.YearBox.Table = Nothing
        Me.YearBox.Tag = "Ripartizioni_totale_condomini.numrigacondomini"
        Me.YearBox.Text = ""
        Me.YearBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.YearBox.Value = ""
        '
        'DatesGroupBox
        '
        Me.DatesGroupBox.Controls.Add(Me.ReportDateBox)
        Me.DatesGroupBox.Controls.Add(Me.Label5)
        Me.DatesGroupBox.Controls.Add(Me.Label8)
        Me.DatesGroupBox.Controls.Add(Me.Label2)
        Me.DatesGroupBox.Controls.Add(Me.PrimaryDateBox)
        Me.DatesGroupBox.Controls.Add(Me.DateBox2)
        Me.DatesGroupBox.Controls.Add(Me.StatusLookupLabel)
        Me.DatesGroupBox.Controls.Add(Me.Label21)
        Me.DatesGroupBox.Location = New System.Drawing.Point(10, 111)
        Me.DatesGroupBox.Name = "DatesGroupBox"
        Me.DatesGroupBox.Size = New System.Drawing.Size(270, 130)
        Me.DatesGroupBox.TabIndex = 1
        Me.DatesGroupBox.TabStop = False
        Me.DatesGroupBox.Text = "Scadenza"
        '
        'ReportDateBox
        '
        Me.ReportDateBox.CustomFormat = Nothing
        Me.ReportDateBox.DateValue = String.Empty
        Me.ReportDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ReportDateBox.Location = New System.Drawing.Point(150, 21)
        Me.ReportDateBox.Name = "ReportDateBox"
        Me.ReportDateBox.NotNull = True
        Me.ReportDateBox.NumericValue = String.Empty
        Me.ReportDateBox.PrimaryKey = False
        Me.ReportDateBox.SearchKey = False
        Me.ReportDateBox.Size = New System.Drawing.Size(100, 20)
        Me.ReportDateBox.TabIndex = 1
        Me.ReportDateBox.Tag = "datapagamento"
        Me.ReportDateBox.Value = New Date(2009, 4, 27, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.CustomFormat = Nothing
        Me.DateBox2.DateValue = String.Empty
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox2.Location = New System.Drawing.Point(150, 73)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = String.Empty
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(100, 20)
        Me.DateBox2.TabIndex = 5
        Me.DateBox2.Tag = "revoca_data"
        Me.DateBox2.Value = New Date(2009, 4, 27, 0, 0, 0, 0)
        '
        'StatusLookupLabel
        '
        Me.StatusLookupLabel.BackColor = System.Drawing.Color.White
        Me.StatusLookupLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLookupLabel.Location = New System.Drawing.Point(150, 99)
        Me.StatusLookupLabel.LookupCode = "Cliente.Denominazione"
        Me.StatusLookupLabel.LookupValue = "Cliente.autonumber"
        Me.StatusLookupLabel.Name = "StatusLookupLabel"
        Me.StatusLookupLabel.Size = New System.Drawing.Size(100, 20)
        Me.StatusLookupLabel.TabIndex = 7
        Me.StatusLookupLabel.Table = Nothing
        Me.StatusLookupLabel.Tag = "Bollette_Utenze.revoca_id_utente"
        Me.StatusLookupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 77)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Revoca data"
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.Image = CType(ImageResources.GetImage43(), System.Drawing.Image)
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.Location = New System.Drawing.Point(125, 485)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(125, 24)
        Me.PrintButton.TabIndex = 4
        Me.PrintButton.Text = "Preparazione creditori"
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'PaymentRecordForm
        '
        Me.ClientSize = New System.Drawing.Size(816, 513)
        Me.Controls.Add(Me.PrintButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PaymentRecordForm"
        Me.Text = "Inserimento pagamenti e rateazioni utenze condominiali"
        Me.TipControl = Me.ToolTipProvider
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.PrintButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.MainGroupBox.ResumeLayout(False)
        Me.ItemsGroupBox.ResumeLayout(False)
        Me.ItemsGroupBox.PerformLayout()
        Me.TotalsGroupBox.ResumeLayout(False)
        Me.TotalsGroupBox.PerformLayout()
        Me.DetailsGroupBox.ResumeLayout(False)
        Me.DetailsGroupBox.PerformLayout()
        Me.DatesGroupBox.ResumeLayout(False)
        Me.DatesGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PrimaryDateBox As Digital.Controls.DateBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PrimaryKeyBox As Digital.Controls.NumberBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DatesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents StatusLookupLabel As Digital.Controls.LabelEx
    Friend WithEvents TotalsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AmountNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReceiptNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TypeComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents ReasonLookupLabel As Digital.Controls.LabelEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents YearBox As Digital.Controls.NumberBox
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents TypeLookupLabel As Digital.Controls.LabelEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ReportDateBox As Digital.Controls.DateBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkedDropDown As Digital.Controls.DropDownEx
    Friend WithEvents DetailsLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ItemsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents SecondaryListView As Digital.Controls.ListViewEx
    Friend WithEvents PrimaryListView As Digital.Controls.ListViewEx
    Friend WithEvents ErrorMessageLabel As System.Windows.Forms.Label
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents ToolTipProvider As System.Windows.Forms.ToolTip
    Friend WithEvents SearchYearBox As Digital.Controls.NumberBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SearchNumberBox As Digital.Controls.NumberBox
End Class
