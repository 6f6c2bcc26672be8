<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemEntryForm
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemEntryForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.InputGroup = New System.Windows.Forms.GroupBox
        Me.KeyNumberBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.InputGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Copia.bmp")
        Me.Images.Images.SetKeyName(1, "Elimina.bmp")
        Me.Images.Images.SetKeyName(2, "Nuovo.bmp")
        Me.Images.Images.SetKeyName(3, "Seleziona.bmp")
        Me.Images.Images.SetKeyName(4, "Modifica.bmp")
        Me.Images.Images.SetKeyName(5, "NuovoToolBar.bmp")
        Me.Images.Images.SetKeyName(6, "CopiaToolBar.bmp")
        Me.Images.Images.SetKeyName(7, "EliminaToolBar.bmp")
        Me.Images.Images.SetKeyName(8, "ModificaToolBar.bmp")
        Me.Images.Images.SetKeyName(9, "SelezionaToolBar.bmp")
        Me.Images.Images.SetKeyName(10, "Filter.bmp")
        Me.Images.Images.SetKeyName(11, "FindKey.bmp")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Nuovo Oggetto Compositivo"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.InputGroup)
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
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Descr"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Descrizione"
        '
        'InputGroup
        '
        Me.InputGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InputGroup.Controls.Add(Me.KeyNumberBox)
        Me.InputGroup.Controls.Add(Me.Label1)
        Me.InputGroup.Controls.Add(Me.TextBoxEx1)
        Me.InputGroup.Controls.Add(Me.Label3)
        Me.InputGroup.Location = New System.Drawing.Point(10, 15)
        Me.InputGroup.Name = "GroupBox1"
        Me.InputGroup.Size = New System.Drawing.Size(740, 330)
        Me.InputGroup.TabIndex = 0
        Me.InputGroup.TabStop = False
        Me.InputGroup.Text = "Nuovo Oggetto Compositivo"
        '
        'KeyNumberBox
        '
        Me.KeyNumberBox.AllowNegative = False
        Me.KeyNumberBox.AutoIncrement = False
        Me.KeyNumberBox.DecimalLength = 0
        Me.KeyNumberBox.FormatThousand = False
        Me.KeyNumberBox.IntegerLength = 0
        Me.KeyNumberBox.Location = New System.Drawing.Point(115, 25)
        Me.KeyNumberBox.Multiline = True
        Me.KeyNumberBox.Name = "NumberBox1"
        Me.KeyNumberBox.NotNull = True
        Me.KeyNumberBox.Number = CType(0, Double)
        Me.KeyNumberBox.PrimaryKey = True
        Me.KeyNumberBox.SearchKey = False
        Me.KeyNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.KeyNumberBox.TabIndex = 1
        Me.KeyNumberBox.Table = Nothing
        Me.KeyNumberBox.Tag = "NumPC"
        Me.KeyNumberBox.Text = "0"
        Me.KeyNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KeyNumberBox.Value = "0"
        '
        'ItemEntryForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm206"
        Me.Text = "Nuovo Oggetto Compositivo"
        Me.MainPanel.ResumeLayout(False)
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents InputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents KeyNumberBox As Digital.Controls.NumberBox
End Class
