<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableEntryForm
#Region "Codice generato da Progettazione Windows Form "
	Inherits Digital.Forms.FrmBase

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TableEntryForm))
		Me.Label1 = New System.Windows.Forms.Label
		Me.TextBox2 = New Digital.Controls.TextBoxEx
		Me.Label3 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.TextBox1 = New Digital.Controls.TextBoxEx
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.TextBox3 = New Digital.Controls.TextBoxEx
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.NumberBox2 = New Digital.Controls.NumberBox
		Me.NumberBox1 = New Digital.Controls.NumberBox
		Me.MainPanel.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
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
		'MainPanel
		'
		Me.MainPanel.Controls.Add(Me.GroupBox1)
		Me.MainPanel.TabIndex = 2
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
		'TextBox2
		'
		Me.TextBox2.Location = New System.Drawing.Point(115, 115)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.NotNull = True
		Me.TextBox2.PrimaryKey = False
		Me.TextBox2.SearchKey = False
		Me.TextBox2.Size = New System.Drawing.Size(270, 20)
		Me.TextBox2.TabIndex = 8
		Me.TextBox2.Table = Nothing
		Me.TextBox2.Tag = "TextBox8"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(10, 88)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(39, 13)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "Prefisso"
		'
		'GroupBox1
		'
		Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.GroupBox1.Controls.Add(Me.TextBox1)
		Me.GroupBox1.Controls.Add(Me.Label8)
		Me.GroupBox1.Controls.Add(Me.Label7)
		Me.GroupBox1.Controls.Add(Me.Label6)
		Me.GroupBox1.Controls.Add(Me.TextBox3)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.NumberBox2)
		Me.GroupBox1.Controls.Add(Me.NumberBox1)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.TextBox2)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Anagrafica"
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(115, 55)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.NotNull = True
		Me.TextBox1.PrimaryKey = False
		Me.TextBox1.SearchKey = False
		Me.TextBox1.Size = New System.Drawing.Size(500, 20)
		Me.TextBox1.TabIndex = 3
		Me.TextBox1.Table = Nothing
		Me.TextBox1.Tag = "TextBox8"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(10, 60)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(62, 13)
		Me.Label8.TabIndex = 2
		Me.Label8.Text = "Descrizione"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.ForeColor = System.Drawing.Color.Teal
		Me.Label7.Location = New System.Drawing.Point(400, 153)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(223, 13)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "(Numero massimo di caratteri 5)"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(10, 153)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(84, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Segno distintivo"
		'
		'TextBox3
		'
		Me.TextBox3.Location = New System.Drawing.Point(115, 150)
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.NotNull = True
		Me.TextBox3.PrimaryKey = False
		Me.TextBox3.SearchKey = False
		Me.TextBox3.Size = New System.Drawing.Size(270, 20)
		Me.TextBox3.TabIndex = 11
		Me.TextBox3.Table = Nothing
		Me.TextBox3.Tag = "TextBox20"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.ForeColor = System.Drawing.Color.Teal
		Me.Label5.Location = New System.Drawing.Point(400, 118)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(216, 13)
		Me.Label5.TabIndex = 9
		Me.Label5.Text = "(Massimo colonelle disponibili 99999)"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.ForeColor = System.Drawing.Color.Teal
		Me.Label4.Location = New System.Drawing.Point(210, 88)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(83, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "(senza colonne)"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(10, 118)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(84, 13)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "Colon. disponibili"
		'
		'NumberBox2
		'
		Me.NumberBox2.AllowNegative = False
		Me.NumberBox2.AutoIncrement = False
		Me.NumberBox2.DecimalLength = 0
		Me.NumberBox2.FormatThousand = False
		Me.NumberBox2.IntegerLength = 0
		Me.NumberBox2.Location = New System.Drawing.Point(115, 85)
		Me.NumberBox2.Multiline = True
		Me.NumberBox2.Name = "NumberBox2"
		Me.NumberBox2.NotNull = True
		Me.NumberBox2.Number = 0.0R
		Me.NumberBox2.PrimaryKey = False
		Me.NumberBox2.SearchKey = False
		Me.NumberBox2.Size = New System.Drawing.Size(65, 20)
		Me.NumberBox2.TabIndex = 5
		Me.NumberBox2.Table = Nothing
		Me.NumberBox2.Tag = "NumberBox2"
		Me.NumberBox2.Text = ""
		Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumberBox2.Value = ""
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
		Me.NumberBox1.Name = "NumberBox1"
		Me.NumberBox1.NotNull = True
		Me.NumberBox1.Number = 0.0R
		Me.NumberBox1.PrimaryKey = True
		Me.NumberBox1.SearchKey = False
		Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
		Me.NumberBox1.TabIndex = 1
		Me.NumberBox1.Table = Nothing
		Me.NumberBox1.Tag = "NumberBox1"
		Me.NumberBox1.Text = ""
		Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumberBox1.Value = ""
		'
		'TableEntryForm
		'
		Me.ClientSize = New System.Drawing.Size(765, 461)
		Me.Name = "Frm113"
		Me.Text = "Anagrafica Classe"
		Me.MainPanel.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Private WithEvents Label1 As System.Windows.Forms.Label
	Private WithEvents Label3 As System.Windows.Forms.Label
	Private WithEvents TextBox2 As Digital.Controls.TextBoxEx
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
	Private WithEvents Label4 As System.Windows.Forms.Label
	Private WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
	Private WithEvents Label7 As System.Windows.Forms.Label
	Private WithEvents Label6 As System.Windows.Forms.Label
	Private WithEvents TextBox3 As Digital.Controls.TextBoxEx
	Private WithEvents Label5 As System.Windows.Forms.Label
	Private WithEvents TextBox1 As Digital.Controls.TextBoxEx
	Private WithEvents Label8 As System.Windows.Forms.Label

#End Region

End Class
