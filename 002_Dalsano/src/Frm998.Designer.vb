<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm998
    Inherits Digital.Forms.FrmGraphics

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
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.MsgLabel = New System.Windows.Forms.Label
        Me.UploadLabel = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.FileBox = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SaveButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "STATO INFORMATIVO AL 31 DICEMBRE 2008 PER IL RICONOSCIMENTO DI ONERI DI URBANIZ" & _
            "AZIONE"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(1, 535)
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 569)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 569)
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 569)
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Image = Global.Dalsano.My.Resources.Resources.ico_cartella
        Me.BrowseButton.Location = New System.Drawing.Point(644, 17)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(35, 24)
        Me.BrowseButton.TabIndex = 33
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.BackColor = System.Drawing.Color.Transparent
        Me.MsgLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.Red
        Me.MsgLabel.Location = New System.Drawing.Point(10, 60)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(74, 14)
        Me.MsgLabel.TabIndex = 38
        Me.MsgLabel.Text = "MsgLabel"
        Me.MsgLabel.Visible = False
        '
        'UploadLabel
        '
        Me.UploadLabel.AutoSize = True
        Me.UploadLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadLabel.ForeColor = System.Drawing.Color.Maroon
        Me.UploadLabel.LinkColor = System.Drawing.Color.Maroon
        Me.UploadLabel.Location = New System.Drawing.Point(10, 90)
        Me.UploadLabel.Name = "UploadLabel"
        Me.UploadLabel.Size = New System.Drawing.Size(290, 14)
        Me.UploadLabel.TabIndex = 39
        Me.UploadLabel.TabStop = True
        Me.UploadLabel.Text = "Apri con Excel questo file appena scaricato: "
        Me.UploadLabel.Visible = False
        Me.UploadLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Percorso del file Excel  :"
        '
        'FileBox
        '
        Me.FileBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileBox.Location = New System.Drawing.Point(160, 20)
        Me.FileBox.Name = "FileBox"
        Me.FileBox.Size = New System.Drawing.Size(478, 20)
        Me.FileBox.TabIndex = 41
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.SaveButton)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.MsgLabel)
        Me.GroupBox1.Controls.Add(Me.UploadLabel)
        Me.GroupBox1.Controls.Add(Me.FileBox)
        Me.GroupBox1.Controls.Add(Me.BrowseButton)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(738, 121)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Enabled = False
        Me.SaveButton.Image = Global.Dalsano.My.Resources.Resources.ico_excel
        Me.SaveButton.Location = New System.Drawing.Point(685, 17)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(35, 24)
        Me.SaveButton.TabIndex = 42
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'Frm998
        '
        Me.ClientSize = New System.Drawing.Size(765, 600)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm998"
        Me.Text = "LISTA DEGLI IMPIANTI CIMITERIALI DELLA REGIONE PIEMONTE"
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents UploadLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FileBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
End Class
