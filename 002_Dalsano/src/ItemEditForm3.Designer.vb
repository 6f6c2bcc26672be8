Imports Digital.Forms
Imports Digital.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemEditForm3
	Inherits FrmBase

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemEditForm3))
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.TextBox7 = New Digital.Controls.TextBoxEx
		Me.Label3 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.TextBox6 = New Digital.Controls.TextBoxEx
		Me.Label16 = New System.Windows.Forms.Label
		Me.DropDown1 = New Digital.Controls.DropDownEx
		Me.TextBox1 = New Digital.Controls.TextBoxEx
		Me.Label10 = New System.Windows.Forms.Label
		Me.TextBox4 = New Digital.Controls.TextBoxEx
		Me.TextBox5 = New Digital.Controls.TextBoxEx
		Me.TextBox3 = New Digital.Controls.TextBoxEx
		Me.Label13 = New System.Windows.Forms.Label
		Me.TextBox2 = New Digital.Controls.TextBoxEx
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.NumberBox1 = New Digital.Controls.NumberBox
		Me.TextBox8 = New Digital.Controls.TextBoxEx
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.TextBox10 = New Digital.Controls.TextBoxEx
		Me.TextBox9 = New Digital.Controls.TextBoxEx
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.TextBox11 = New Digital.Controls.TextBoxEx
		Me.Label15 = New System.Windows.Forms.Label
		Me.MainPanel.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'GridPanel
		'
		Me.GridPanel.Size = New System.Drawing.Size(765, 406)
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
		Me.GraphicLabel1.Text = ""
		'
		'GraphicLabel2
		'
		Me.GraphicLabel2.Location = New System.Drawing.Point(0, 461)
		'
		'MainPanel
		'
		Me.MainPanel.Controls.Add(Me.GroupBox2)
		Me.MainPanel.Controls.Add(Me.GroupBox1)
		Me.MainPanel.Controls.Add(Me.TextBox11)
		Me.MainPanel.Controls.Add(Me.Label15)
		Me.MainPanel.Size = New System.Drawing.Size(765, 406)
		Me.MainPanel.TabIndex = 2
		'
		'ExitButton
		'
		Me.ExitButton.Location = New System.Drawing.Point(650, 481)
		'
		'OkButton
		'
		Me.OkButton.Location = New System.Drawing.Point(559, 481)
		'
		'GuideButton
		'
		Me.GuideButton.Location = New System.Drawing.Point(10, 481)
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.ForeColor = System.Drawing.Color.Red
		Me.Label1.Location = New System.Drawing.Point(10, 30)
		Me.Label1.Name = "Label1_402"
		Me.Label1.Size = New System.Drawing.Size(40, 13)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Codice"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(15, 33)
		Me.Label2.Name = "Label3_402"
		Me.Label2.Size = New System.Drawing.Size(52, 13)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "Contratto"
		'
		'TextBox7
		'
		Me.TextBox7.Location = New System.Drawing.Point(115, 30)
		Me.TextBox7.Name = "TB47_402"
		Me.TextBox7.NotNull = True
		Me.TextBox7.PrimaryKey = False
		Me.TextBox7.SearchKey = True
		Me.TextBox7.Size = New System.Drawing.Size(425, 20)
		Me.TextBox7.TabIndex = 1
		Me.TextBox7.Table = Nothing
		Me.TextBox7.Tag = "CONTRATTO"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(15, 59)
		Me.Label3.Name = "Label2_402"
		Me.Label3.Size = New System.Drawing.Size(35, 13)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Utente"
		'
		'GroupBox1
		'
		Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox1.Controls.Add(Me.TextBox6)
		Me.GroupBox1.Controls.Add(Me.Label16)
		Me.GroupBox1.Controls.Add(Me.DropDown1)
		Me.GroupBox1.Controls.Add(Me.TextBox1)
		Me.GroupBox1.Controls.Add(Me.Label10)
		Me.GroupBox1.Controls.Add(Me.TextBox4)
		Me.GroupBox1.Controls.Add(Me.TextBox5)
		Me.GroupBox1.Controls.Add(Me.TextBox3)
		Me.GroupBox1.Controls.Add(Me.Label13)
		Me.GroupBox1.Controls.Add(Me.TextBox2)
		Me.GroupBox1.Controls.Add(Me.Label7)
		Me.GroupBox1.Controls.Add(Me.Label6)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.NumberBox1)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
		Me.GroupBox1.Name = "GroupBox1_402"
		Me.GroupBox1.Size = New System.Drawing.Size(740, 164)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Soggetto"
		'
		'TextBox6
		'
		Me.TextBox6.Location = New System.Drawing.Point(300, 130)
		Me.TextBox6.Name = "TB75_402"
		Me.TextBox6.NotNull = False
		Me.TextBox6.PrimaryKey = False
		Me.TextBox6.SearchKey = False
		Me.TextBox6.Size = New System.Drawing.Size(115, 20)
		Me.TextBox6.TabIndex = 15
		Me.TextBox6.Table = Nothing
		Me.TextBox6.Tag = "BOLLETTINO_1_1_PER"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(244, 133)
		Me.Label16.Name = "Label4_402"
		Me.Label16.Size = New System.Drawing.Size(24, 13)
		Me.Label16.TabIndex = 14
		Me.Label16.Text = "Per:"
		'
		'DropDown1
		'
		Me.DropDown1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
		Me.DropDown1.DisplayMember = "CODICE_IBAN"
		Me.DropDown1.FormattingEnabled = True
		Me.DropDown1.Location = New System.Drawing.Point(115, 51)
		Me.DropDown1.LookupMember = "CODICE_IBAN"
		Me.DropDown1.MinSearchLength = 1
		Me.DropDown1.Name = "CT48_402"
		Me.DropDown1.NotNull = True
		Me.DropDown1.PrimaryKey = False
		Me.DropDown1.SearchKey = False
		Me.DropDown1.Size = New System.Drawing.Size(425, 21)
		Me.DropDown1.TabIndex = 5
		Me.DropDown1.TableName = "BANCHE"
		Me.DropDown1.Tag = "CODICE_IBAN"
		Me.DropDown1.ValueMember = "IDBANCA"
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(300, 25)
		Me.TextBox1.Name = "TB44_402"
		Me.TextBox1.NotNull = True
		Me.TextBox1.PrimaryKey = False
		Me.TextBox1.SearchKey = True
		Me.TextBox1.Size = New System.Drawing.Size(425, 20)
		Me.TextBox1.TabIndex = 3
		Me.TextBox1.Table = Nothing
		Me.TextBox1.Tag = "DENOMINAZIONE"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(190, 30)
		Me.Label10.Name = "Label7_402"
		Me.Label10.Size = New System.Drawing.Size(85, 13)
		Me.Label10.TabIndex = 2
		Me.Label10.Text = "Denominazione"
		'
		'TextBox4
		'
		Me.TextBox4.Location = New System.Drawing.Point(300, 104)
		Me.TextBox4.Name = "TB74_402"
		Me.TextBox4.NotNull = False
		Me.TextBox4.PrimaryKey = False
		Me.TextBox4.SearchKey = False
		Me.TextBox4.Size = New System.Drawing.Size(115, 20)
		Me.TextBox4.TabIndex = 11
		Me.TextBox4.Table = Nothing
		Me.TextBox4.Tag = "INTESTAZIONE_1_2"
		'
		'TextBox5
		'
		Me.TextBox5.Location = New System.Drawing.Point(115, 130)
		Me.TextBox5.Name = "TB76_402"
		Me.TextBox5.NotNull = False
		Me.TextBox5.PrimaryKey = False
		Me.TextBox5.SearchKey = False
		Me.TextBox5.Size = New System.Drawing.Size(115, 20)
		Me.TextBox5.TabIndex = 13
		Me.TextBox5.Table = Nothing
		Me.TextBox5.Tag = "DETTAGLIO_1_1"
		'
		'TextBox3
		'
		Me.TextBox3.Location = New System.Drawing.Point(115, 104)
		Me.TextBox3.Name = "TB46_4028"
		Me.TextBox3.NotNull = False
		Me.TextBox3.PrimaryKey = False
		Me.TextBox3.SearchKey = False
		Me.TextBox3.Size = New System.Drawing.Size(115, 20)
		Me.TextBox3.TabIndex = 9
		Me.TextBox3.Table = Nothing
		Me.TextBox3.Tag = "INDIRIZZO_2"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(11, 133)
		Me.Label13.Name = StringTable.Resolve(-1070120503)
		Me.Label13.Size = New System.Drawing.Size(49, 13)
		Me.Label13.TabIndex = 12
		Me.Label13.Text = "Civico 1"
		'
		'TextBox2
		'
		Me.TextBox2.Location = New System.Drawing.Point(115, 78)
		Me.TextBox2.Name = "TB48_402"
		Me.TextBox2.NotNull = False
		Me.TextBox2.PrimaryKey = False
		Me.TextBox2.SearchKey = False
		Me.TextBox2.Size = New System.Drawing.Size(425, 20)
		Me.TextBox2.TabIndex = 7
		Me.TextBox2.Table = Nothing
		Me.TextBox2.Tag = "CODICE"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(10, 81)
		Me.Label7.Name = "Label11_402"
		Me.Label7.Size = New System.Drawing.Size(45, 13)
		Me.Label7.TabIndex = 6
		Me.Label7.Text = "Codice"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(244, 107)
		Me.Label6.Name = "Label6_402"
		Me.Label6.Size = New System.Drawing.Size(37, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Civico"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(10, 107)
		Me.Label5.Name = "Label8_4026"
		Me.Label5.Size = New System.Drawing.Size(76, 13)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Indirizzo"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(10, 54)
		Me.Label4.Name = "Label16_429"
		Me.Label4.Size = New System.Drawing.Size(46, 13)
		Me.Label4.TabIndex = 4
		Me.Label4.Text = "Banca"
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
		Me.NumberBox1.Name = "LB43_402"
		Me.NumberBox1.NotNull = True
		Me.NumberBox1.Number = 0
		Me.NumberBox1.PrimaryKey = True
		Me.NumberBox1.SearchKey = False
		Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
		Me.NumberBox1.TabIndex = 1
		Me.NumberBox1.Table = Nothing
		Me.NumberBox1.Tag = "IDBANCA"
		Me.NumberBox1.Text = "<AUTO>"
		Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumberBox1.Value = "<AUTO>"
		'
		'TextBox8
		'
		Me.TextBox8.Location = New System.Drawing.Point(115, 56)
		Me.TextBox8.Name = "TB45_402"
		Me.TextBox8.NotNull = True
		Me.TextBox8.PrimaryKey = False
		Me.TextBox8.SearchKey = False
		Me.TextBox8.Size = New System.Drawing.Size(425, 20)
		Me.TextBox8.TabIndex = 3
		Me.TextBox8.Table = Nothing
		Me.TextBox8.Tag = "INDIRIZZO"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.TextBox9)
		Me.GroupBox2.Controls.Add(Me.Label11)
		Me.GroupBox2.Controls.Add(Me.TextBox10)
		Me.GroupBox2.Controls.Add(Me.Label14)
		Me.GroupBox2.Controls.Add(Me.Label9)
		Me.GroupBox2.Controls.Add(Me.Label8)
		Me.GroupBox2.Controls.Add(Me.TextBox7)
		Me.GroupBox2.Controls.Add(Me.TextBox8)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.Label2)
		Me.GroupBox2.Location = New System.Drawing.Point(10, 185)
		Me.GroupBox2.Name = "GroupBox2_402"
		Me.GroupBox2.Size = New System.Drawing.Size(735, 118)
		Me.GroupBox2.TabIndex = 1
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Bollettino"
		'
		'TextBox9
		'
		Me.TextBox9.Location = New System.Drawing.Point(114, 84)
		Me.TextBox9.Name = "TB5_402"
		Me.TextBox9.NotNull = False
		Me.TextBox9.PrimaryKey = False
		Me.TextBox9.SearchKey = False
		Me.TextBox9.Size = New System.Drawing.Size(115, 20)
		Me.TextBox9.TabIndex = 5
		Me.TextBox9.Table = Nothing
		Me.TextBox9.Tag = "INDIRIZZO1_INVIO"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(15, 87)
		Me.Label11.Name = "Label6_4025"
		Me.Label11.Size = New System.Drawing.Size(49, 13)
		Me.Label11.TabIndex = 4
		Me.Label11.Text = "Civico 1"
		'
		'TextBox10
		'
		Me.TextBox10.Location = New System.Drawing.Point(300, 84)
		Me.TextBox10.Name = "TB7_402"
		Me.TextBox10.NotNull = False
		Me.TextBox10.PrimaryKey = False
		Me.TextBox10.SearchKey = False
		Me.TextBox10.Size = New System.Drawing.Size(115, 20)
		Me.TextBox10.TabIndex = 7
		Me.TextBox10.Table = Nothing
		Me.TextBox10.Tag = "CIVICO_1_INVIO"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(244, 90)
		Me.Label14.Name = "Label13_402"
		Me.Label14.Size = New System.Drawing.Size(47, 13)
		Me.Label14.TabIndex = 6
		Me.Label14.Text = "Intestato"
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(270, 185)
		Me.Label9.Name = "Label15_402"
		Me.Label9.Size = New System.Drawing.Size(95, 20)
		Me.Label9.TabIndex = 14
		Me.Label9.Text = "Dettaglio"
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(15, 185)
		Me.Label8.Name = "Label14_402"
		Me.Label8.Size = New System.Drawing.Size(95, 20)
		Me.Label8.TabIndex = 12
		Me.Label8.Text = "Per:"
		'
		'TextBox11
		'
		Me.TextBox11.Location = New System.Drawing.Point(123, 315)
		Me.TextBox11.Multiline = True
		Me.TextBox11.Name = "TB62_402"
		Me.TextBox11.NotNull = False
		Me.TextBox11.PrimaryKey = False
		Me.TextBox11.SearchKey = False
		Me.TextBox11.Size = New System.Drawing.Size(426, 57)
		Me.TextBox11.TabIndex = 3
		Me.TextBox11.Table = Nothing
		Me.TextBox11.Tag = "DOCUMENTAZIONE"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(25, 318)
		Me.Label15.Name = "Label5_402"
		Me.Label15.Size = New System.Drawing.Size(30, 13)
		Me.Label15.TabIndex = 2
		Me.Label15.Text = "Note"
		'
		'ItemEditForm3
		'
		Me.ClientSize = New System.Drawing.Size(765, 507)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "Frm402"
		Me.Text = "Soggetto"
		Me.MainPanel.ResumeLayout(False)
		Me.MainPanel.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Private WithEvents Label1 As System.Windows.Forms.Label
	Private WithEvents Label3 As System.Windows.Forms.Label
	Private WithEvents TextBox7 As Digital.Controls.TextBoxEx
	Private WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
	Private WithEvents Label6 As System.Windows.Forms.Label
	Private WithEvents Label5 As System.Windows.Forms.Label
	Private WithEvents TextBox8 As Digital.Controls.TextBoxEx
	Private WithEvents Label4 As System.Windows.Forms.Label
	Private WithEvents Label7 As System.Windows.Forms.Label
	Private WithEvents TextBox4 As Digital.Controls.TextBoxEx
	Private WithEvents TextBox3 As Digital.Controls.TextBoxEx
	Private WithEvents TextBox2 As Digital.Controls.TextBoxEx
	Private WithEvents TextBox1 As Digital.Controls.TextBoxEx
	Private WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Private WithEvents Label15 As System.Windows.Forms.Label
	Private WithEvents TextBox10 As Digital.Controls.TextBoxEx
	Private WithEvents Label14 As System.Windows.Forms.Label
	Private WithEvents TextBox5 As Digital.Controls.TextBoxEx
	Private WithEvents Label13 As System.Windows.Forms.Label
	Private WithEvents Label9 As System.Windows.Forms.Label
	Private WithEvents Label8 As System.Windows.Forms.Label
	Private WithEvents TextBox11 As Digital.Controls.TextBoxEx
	Friend WithEvents DropDown1 As Digital.Controls.DropDownEx
	Private WithEvents TextBox9 As Digital.Controls.TextBoxEx
	Private WithEvents Label11 As System.Windows.Forms.Label
	Private WithEvents TextBox6 As Digital.Controls.TextBoxEx
	Private WithEvents Label16 As System.Windows.Forms.Label
End Class
