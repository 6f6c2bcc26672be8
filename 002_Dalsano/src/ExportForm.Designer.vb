<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm
    Inherits Digital.Forms.FrmBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.FieldsGroup = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.ExportButton = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.FieldsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Ammoniaca-icona.gif")
        Me.Images.Images.SetKeyName(1, "Anidride-carbonica-icona.gif")
        Me.Images.Images.SetKeyName(2, "Aria-icona.gif")
        Me.Images.Images.SetKeyName(3, "Asbesto-icona.gif")
        Me.Images.Images.SetKeyName(4, "Rumore-icona.gif")
        Me.Images.Images.SetKeyName(5, "Legionella-icona.gif")
        Me.Images.Images.SetKeyName(6, "Fango-icona.gif")
        Me.Images.Images.SetKeyName(7, "Acque-icona.gif")
        Me.Images.Images.SetKeyName(8, "Terreni-icona.gif")
        Me.Images.Images.SetKeyName(9, "Percolato-icona.gif")
        Me.Images.Images.SetKeyName(10, "Biogas-icona.gif")
        Me.Images.Images.SetKeyName(11, "Rifiuti-icona.gif")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Sezione 5 - Legislazione d'interesse"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.FieldsGroup)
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
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1 - Data"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(115, 53)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.NotNull = True
        Me.TextBox2.PrimaryKey = True
        Me.TextBox2.SearchKey = True
        Me.TextBox2.Size = New System.Drawing.Size(60, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Table = Nothing
        Me.TextBox2.Tag = "Data"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(10, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "2 - Ora"
        '
        'FieldsGroup
        '
        Me.FieldsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FieldsGroup.Controls.Add(Me.Label2)
        Me.FieldsGroup.Controls.Add(Me.TextBoxEx2)
        Me.FieldsGroup.Controls.Add(Me.TextBoxEx1)
        Me.FieldsGroup.Controls.Add(Me.Label1)
        Me.FieldsGroup.Controls.Add(Me.TextBox2)
        Me.FieldsGroup.Controls.Add(Me.Label3)
        Me.FieldsGroup.Location = New System.Drawing.Point(10, 15)
        Me.FieldsGroup.Name = "FieldsGroup"
        Me.FieldsGroup.Size = New System.Drawing.Size(740, 330)
        Me.FieldsGroup.TabIndex = 0
        Me.FieldsGroup.TabStop = False
        Me.FieldsGroup.Text = "Sezione 5 - Legislazione d'interesse"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "3 - Oggetto"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 79)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = True
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = True
        Me.TextBoxEx2.Size = New System.Drawing.Size(540, 20)
        Me.TextBoxEx2.TabIndex = 5
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "Oggetto"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 27)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = True
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(540, 20)
        Me.TextBoxEx1.TabIndex = 1
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Nome549"
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.Image = ImageResources.GetImage17()
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(125, 430)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(85, 24)
        Me.ExportButton.TabIndex = 7
        Me.ExportButton.Text = "Esporta"
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'ExportForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.ExportButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ExportForm"
        Me.Text = "Sezione 5 - Legislazione d'interesse"
        Me.Controls.SetChildIndex(Me.ExportButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.FieldsGroup.ResumeLayout(False)
        Me.FieldsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBox2 As Digital.Controls.TextBoxEx
    Friend WithEvents FieldsGroup As System.Windows.Forms.GroupBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents ExportButton As System.Windows.Forms.Button
End Class
