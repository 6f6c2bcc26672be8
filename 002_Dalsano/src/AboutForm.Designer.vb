<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.ImagePanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AppVersionLabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SchemaVersionLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TemplateFolderLabel = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LibVersionLabel = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ServerLabel = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DatabaseLabel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PhotoFolderLabel = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ConfigurationFolderLabel = New System.Windows.Forms.LinkLabel()
        Me.SetupButton = New System.Windows.Forms.Button()
        Me.ServerTypeLabel = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DocsFolderLabel = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.HomeLabel = New System.Windows.Forms.LinkLabel()
        Me.HelpLabel = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ImagePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Controllare nel database la congruita' delle strutture catastali"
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
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 569)
        '
        'ImagePanel
        '
        Me.ImagePanel.BackgroundImage = ImageResources.GetImage26()
        Me.ImagePanel.Controls.Add(Me.Label3)
        Me.ImagePanel.Controls.Add(Me.Label2)
        Me.ImagePanel.Location = New System.Drawing.Point(15, 25)
        Me.ImagePanel.Name = "ImagePanel"
        Me.ImagePanel.Size = New System.Drawing.Size(400, 194)
        Me.ImagePanel.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(238, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Tag = "Label"
        Me.Label3.Text = "versione 5"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(165, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 33)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = "Visita Sito Web di Dalsano"
        Me.Label2.Text = "Dalsano Semplice"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(12, 305)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 14)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Versione Programma:"
        '
        'AppVersionLabel
        '
        Me.AppVersionLabel.AutoSize = True
        Me.AppVersionLabel.BackColor = System.Drawing.Color.Transparent
        Me.AppVersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppVersionLabel.ForeColor = System.Drawing.Color.Maroon
        Me.AppVersionLabel.Location = New System.Drawing.Point(200, 305)
        Me.AppVersionLabel.Name = "AppVersionLabel"
        Me.AppVersionLabel.Size = New System.Drawing.Size(79, 14)
        Me.AppVersionLabel.TabIndex = 17
        Me.AppVersionLabel.Text = "Label Versione"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(12, 355)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 14)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Versione Database:"
        '
        'SchemaVersionLabel
        '
        Me.SchemaVersionLabel.AutoSize = True
        Me.SchemaVersionLabel.BackColor = System.Drawing.Color.Transparent
        Me.SchemaVersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchemaVersionLabel.ForeColor = System.Drawing.Color.Maroon
        Me.SchemaVersionLabel.Location = New System.Drawing.Point(200, 355)
        Me.SchemaVersionLabel.Name = "SchemaVersionLabel"
        Me.SchemaVersionLabel.Size = New System.Drawing.Size(73, 14)
        Me.SchemaVersionLabel.TabIndex = 19
        Me.SchemaVersionLabel.Text = "Label Schema"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(12, 380)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 14)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Cartella Modelli:"
        '
        'TemplateFolderLabel
        '
        Me.TemplateFolderLabel.AutoSize = True
        Me.TemplateFolderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TemplateFolderLabel.ForeColor = System.Drawing.Color.Maroon
        Me.TemplateFolderLabel.LinkColor = System.Drawing.Color.Maroon
        Me.TemplateFolderLabel.Location = New System.Drawing.Point(200, 380)
        Me.TemplateFolderLabel.Name = "TemplateFolderLabel"
        Me.TemplateFolderLabel.Size = New System.Drawing.Size(69, 14)
        Me.TemplateFolderLabel.TabIndex = 22
        Me.TemplateFolderLabel.TabStop = True
        Me.TemplateFolderLabel.Text = "Label Modelli"
        Me.TemplateFolderLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(12, 330)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 14)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Versione Libreria:"
        '
        'LibVersionLabel
        '
        Me.LibVersionLabel.AutoSize = True
        Me.LibVersionLabel.BackColor = System.Drawing.Color.Transparent
        Me.LibVersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LibVersionLabel.ForeColor = System.Drawing.Color.Maroon
        Me.LibVersionLabel.Location = New System.Drawing.Point(200, 330)
        Me.LibVersionLabel.Name = "LibVersionLabel"
        Me.LibVersionLabel.Size = New System.Drawing.Size(79, 14)
        Me.LibVersionLabel.TabIndex = 24
        Me.LibVersionLabel.Text = "Label Versione"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(12, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 14)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "IP del Server:"
        '
        'ServerLabel
        '
        Me.ServerLabel.AutoSize = True
        Me.ServerLabel.BackColor = System.Drawing.Color.Transparent
        Me.ServerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerLabel.ForeColor = System.Drawing.Color.Maroon
        Me.ServerLabel.Location = New System.Drawing.Point(200, 255)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(65, 14)
        Me.ServerLabel.TabIndex = 26
        Me.ServerLabel.Text = "IP Server"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(12, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 14)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Database dati:"
        '
        'DatabaseLabel
        '
        Me.DatabaseLabel.AutoSize = True
        Me.DatabaseLabel.BackColor = System.Drawing.Color.Transparent
        Me.DatabaseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatabaseLabel.ForeColor = System.Drawing.Color.Maroon
        Me.DatabaseLabel.Location = New System.Drawing.Point(200, 280)
        Me.DatabaseLabel.Name = "DatabaseLabel"
        Me.DatabaseLabel.Size = New System.Drawing.Size(85, 14)
        Me.DatabaseLabel.TabIndex = 28
        Me.DatabaseLabel.Text = "Db. Utilizzato"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(12, 405)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 14)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Cartella Foto:"
        '
        'PhotoFolderLabel
        '
        Me.PhotoFolderLabel.AutoSize = True
        Me.PhotoFolderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhotoFolderLabel.ForeColor = System.Drawing.Color.Maroon
        Me.PhotoFolderLabel.LinkColor = System.Drawing.Color.Maroon
        Me.PhotoFolderLabel.Location = New System.Drawing.Point(200, 405)
        Me.PhotoFolderLabel.Name = "PhotoFolderLabel"
        Me.PhotoFolderLabel.Size = New System.Drawing.Size(50, 14)
        Me.PhotoFolderLabel.TabIndex = 30
        Me.PhotoFolderLabel.TabStop = True
        Me.PhotoFolderLabel.Text = "Cartella"
        Me.PhotoFolderLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 480)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 14)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Configurazione Dalsano:"
        '
        'ConfigurationFolderLabel
        '
        Me.ConfigurationFolderLabel.AutoSize = True
        Me.ConfigurationFolderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigurationFolderLabel.ForeColor = System.Drawing.Color.Maroon
        Me.ConfigurationFolderLabel.LinkColor = System.Drawing.Color.Maroon
        Me.ConfigurationFolderLabel.Location = New System.Drawing.Point(200, 480)
        Me.ConfigurationFolderLabel.Name = "ConfigurationFolderLabel"
        Me.ConfigurationFolderLabel.Size = New System.Drawing.Size(117, 14)
        Me.ConfigurationFolderLabel.TabIndex = 32
        Me.ConfigurationFolderLabel.TabStop = True
        Me.ConfigurationFolderLabel.Text = "Cartella Configurazione"
        Me.ConfigurationFolderLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'SetupButton
        '
        Me.SetupButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SetupButton.Enabled = False
        Me.SetupButton.Image = ImageResources.GetImage41()
        Me.SetupButton.Location = New System.Drawing.Point(102, 569)
        Me.SetupButton.Name = "SetupButton"
        Me.SetupButton.Size = New System.Drawing.Size(35, 24)
        Me.SetupButton.TabIndex = 33
        Me.SetupButton.UseVisualStyleBackColor = True
        Me.SetupButton.Visible = False
        '
        'ServerTypeLabel
        '
        Me.ServerTypeLabel.AutoSize = True
        Me.ServerTypeLabel.BackColor = System.Drawing.Color.Transparent
        Me.ServerTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerTypeLabel.ForeColor = System.Drawing.Color.Maroon
        Me.ServerTypeLabel.Location = New System.Drawing.Point(200, 230)
        Me.ServerTypeLabel.Name = "ServerTypeLabel"
        Me.ServerTypeLabel.Size = New System.Drawing.Size(93, 14)
        Me.ServerTypeLabel.TabIndex = 34
        Me.ServerTypeLabel.Text = "Tipo Database"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(12, 230)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 14)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Tipo Server:"
        '
        'DocsFolderLabel
        '
        Me.DocsFolderLabel.AutoSize = True
        Me.DocsFolderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocsFolderLabel.ForeColor = System.Drawing.Color.Maroon
        Me.DocsFolderLabel.LinkColor = System.Drawing.Color.Maroon
        Me.DocsFolderLabel.Location = New System.Drawing.Point(200, 430)
        Me.DocsFolderLabel.Name = "DocsFolderLabel"
        Me.DocsFolderLabel.Size = New System.Drawing.Size(54, 14)
        Me.DocsFolderLabel.TabIndex = 37
        Me.DocsFolderLabel.TabStop = True
        Me.DocsFolderLabel.Text = "Cartella"
        Me.DocsFolderLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(12, 430)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 14)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Cartella Documenti:"
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.BackColor = System.Drawing.Color.Transparent
        Me.MsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.Red
        Me.MsgLabel.Location = New System.Drawing.Point(12, 510)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(74, 14)
        Me.MsgLabel.TabIndex = 38
        Me.MsgLabel.Text = "Messaggio"
        Me.MsgLabel.Visible = False
        '
        'HomeLabel
        '
        Me.HomeLabel.AutoSize = True
        Me.HomeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeLabel.ForeColor = System.Drawing.Color.Maroon
        Me.HomeLabel.LinkColor = System.Drawing.Color.Maroon
        Me.HomeLabel.Location = New System.Drawing.Point(430, 25)
        Me.HomeLabel.Name = "HomeLabel"
        Me.HomeLabel.Size = New System.Drawing.Size(170, 14)
        Me.HomeLabel.TabIndex = 39
        Me.HomeLabel.TabStop = True
        Me.HomeLabel.Text = "Visita Sito Web di Dalsano"
        Me.HomeLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'HelpLabel
        '
        Me.HelpLabel.AutoSize = True
        Me.HelpLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.Maroon
        Me.HelpLabel.LinkColor = System.Drawing.Color.Maroon
        Me.HelpLabel.Location = New System.Drawing.Point(200, 455)
        Me.HelpLabel.Name = "HelpLabel"
        Me.HelpLabel.Size = New System.Drawing.Size(52, 14)
        Me.HelpLabel.TabIndex = 40
        Me.HelpLabel.TabStop = True
        Me.HelpLabel.Text = "Manuale"
        Me.HelpLabel.VisitedLinkColor = System.Drawing.Color.Maroon
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(12, 455)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 14)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Manuale Utente:"
        '
        'AboutForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 600)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.HelpLabel)
        Me.Controls.Add(Me.HomeLabel)
        Me.Controls.Add(Me.MsgLabel)
        Me.Controls.Add(Me.DocsFolderLabel)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ServerTypeLabel)
        Me.Controls.Add(Me.SetupButton)
        Me.Controls.Add(Me.ConfigurationFolderLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PhotoFolderLabel)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DatabaseLabel)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ServerLabel)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LibVersionLabel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TemplateFolderLabel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SchemaVersionLabel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AppVersionLabel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ImagePanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.Text = "Verifica di congruità delle informazioni catastali"
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ImagePanel, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.AppVersionLabel, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.SchemaVersionLabel, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.TemplateFolderLabel, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.LibVersionLabel, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.ServerLabel, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.DatabaseLabel, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.PhotoFolderLabel, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.ConfigurationFolderLabel, 0)
        Me.Controls.SetChildIndex(Me.SetupButton, 0)
        Me.Controls.SetChildIndex(Me.ServerTypeLabel, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.Label13, 0)
        Me.Controls.SetChildIndex(Me.DocsFolderLabel, 0)
        Me.Controls.SetChildIndex(Me.MsgLabel, 0)
        Me.Controls.SetChildIndex(Me.HomeLabel, 0)
        Me.Controls.SetChildIndex(Me.HelpLabel, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.ImagePanel.ResumeLayout(False)
        Me.ImagePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImagePanel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AppVersionLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SchemaVersionLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TemplateFolderLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LibVersionLabel As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ServerLabel As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DatabaseLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PhotoFolderLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ConfigurationFolderLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents SetupButton As System.Windows.Forms.Button
    Friend WithEvents ServerTypeLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DocsFolderLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents HomeLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents HelpLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
