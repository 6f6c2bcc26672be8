<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeSetupForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeSetupForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBoxEx2 = New Digital.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Embed2-1.bmp")
        Me.Images.Images.SetKeyName(1, "Embed2-2.bmp")
        Me.Images.Images.SetKeyName(2, "Embed8-1.bmp")
        Me.Images.Images.SetKeyName(3, "Embed8-2.bmp")
        Me.Images.Images.SetKeyName(4, "Embed10-1.bmp")
        Me.Images.Images.SetKeyName(5, "Embed10-2.bmp")
        Me.Images.Images.SetKeyName(6, "Embed11-1.bmp")
        Me.Images.Images.SetKeyName(7, "Embed11-2.bmp")
        Me.Images.Images.SetKeyName(8, "Embed12-1.bmp")
        Me.Images.Images.SetKeyName(9, "Embed12-2.bmp")
        Me.Images.Images.SetKeyName(10, "Embed14-1.bmp")
        Me.Images.Images.SetKeyName(11, "Embed14-2.bmp")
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Zona 11"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 135)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(595, 20)
        Me.TextBoxEx1.TabIndex = 7
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "CD_ZONA11"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Descrizione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zona 11"
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx2.DisplayMember = "CD_TABCOM"
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.Location = New System.Drawing.Point(115, 95)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.NotNull = True
        Me.ComboBoxEx2.PrimaryKey = False
        Me.ComboBoxEx2.SearchKey = True
        Me.ComboBoxEx2.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxEx2.TabIndex = 5
        Me.ComboBoxEx2.Tag = "CD_TABCOM"
        Me.ComboBoxEx2.ValueMember = "CD_RIGCOM"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Regione"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx1.DisplayMember = "CD_TABCOM"
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.NotNull = True
        Me.ComboBoxEx1.PrimaryKey = False
        Me.ComboBoxEx1.SearchKey = True
        Me.ComboBoxEx1.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxEx1.TabIndex = 3
        Me.ComboBoxEx1.Tag = "CD_TABCOM"
        Me.ComboBoxEx1.ValueMember = "CD_RIGCOM"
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
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "CD_RIGCOM"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'CodeSetupForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "CodeSetupForm"
        Me.Text = "Zone 11 "
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
End Class
