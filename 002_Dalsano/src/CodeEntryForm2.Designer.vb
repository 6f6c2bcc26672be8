<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeEntryForm2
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeEntryForm2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NumberBox1 = New Digital.Controls.NumberBox()
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(ComponentResourceManager.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Ok.ico")
        Me.Images.Images.SetKeyName(1, "Cancella.ico")
        Me.Images.Images.SetKeyName(2, "Config.ico")
        Me.Images.Images.SetKeyName(3, "Export.ico")
        Me.Images.Images.SetKeyName(4, "Esci.ico")
        Me.Images.Images.SetKeyName(5, "NewData.ico")
        Me.Images.Images.SetKeyName(6, "ModifyData.ico")
        Me.Images.Images.SetKeyName(7, "Restore.ico")
        Me.Images.Images.SetKeyName(8, "Exec.ico")
        Me.Images.Images.SetKeyName(9, "Help.ico")
        Me.Images.Images.SetKeyName(10, "Config.ico")
        Me.Images.Images.SetKeyName(11, "Function.ico")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.TabIndex = 1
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
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Tab602Estumulatori.Descrizione"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Descrizione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Generale"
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
        Me.NumberBox1.Tag = "Tab602Estumulatori.IdRecord"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'CodeEntryForm2
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm602"
        Me.Text = "Cremazione"
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
End Class
