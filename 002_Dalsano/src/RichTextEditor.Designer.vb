<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class RichTextEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RichTextEditor))
        Me.RtfBox = New System.Windows.Forms.RichTextBox()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.FontList = New System.Windows.Forms.ToolStripComboBox()
        Me.FontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.BoldButton = New System.Windows.Forms.ToolStripButton()
        Me.ItalicButton = New System.Windows.Forms.ToolStripButton()
        Me.UnderlineButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LeftAlignButton = New System.Windows.Forms.ToolStripButton()
        Me.RightAlignButton = New System.Windows.Forms.ToolStripButton()
        Me.CenterAlignButton = New System.Windows.Forms.ToolStripButton()
        Me.JustifyButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndentButton = New System.Windows.Forms.ToolStripButton()
        Me.OutdentButton = New System.Windows.Forms.ToolStripButton()
        Me.IndentLabel = New System.Windows.Forms.ToolStripLabel()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImageButton = New System.Windows.Forms.ToolStripButton()
        Me.CutButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteButton = New System.Windows.Forms.ToolStripButton()
        Me.MainToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'RtfBox
        '
        Me.RtfBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RtfBox.HideSelection = False
        Me.RtfBox.Location = New System.Drawing.Point(3, 28)
        Me.RtfBox.Name = "RtfBox"
        Me.RtfBox.ShowSelectionMargin = True
        Me.RtfBox.Size = New System.Drawing.Size(695, 379)
        Me.RtfBox.TabIndex = 0
        Me.RtfBox.Text = String.Empty
        '
        'MainToolStrip
        '
        Me.MainToolStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontList, Me.FontSize, Me.BoldButton, Me.ItalicButton, Me.UnderlineButton, Me.Separator1, Me.LeftAlignButton, Me.RightAlignButton, Me.CenterAlignButton, Me.JustifyButton, Me.Separator2, Me.IndentButton, Me.OutdentButton, Me.IndentLabel, Me.Separator3, Me.ImageButton, Me.CutButton, Me.CopyButton, Me.PasteButton})
        Me.MainToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainTool"
        Me.MainToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MainToolStrip.Size = New System.Drawing.Size(701, 25)
        Me.MainToolStrip.TabIndex = 14
        '
        'FontList
        '
        Me.FontList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontList.Name = "FontList"
        Me.FontList.Size = New System.Drawing.Size(170, 25)
        '
        'FontSize
        '
        Me.FontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontSize.Name = "FontSize"
        Me.FontSize.Size = New System.Drawing.Size(75, 25)
        '
        'BoldButton
        '
        Me.BoldButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BoldButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BoldButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BoldButton.Name = "BoldButton"
        Me.BoldButton.Size = New System.Drawing.Size(23, 22)
        Me.BoldButton.Text = "B"
        Me.BoldButton.ToolTipText = "Grassetto (Control+B)"
        '
        'ItalicButton
        '
        Me.ItalicButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ItalicButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.ItalicButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ItalicButton.Name = "ItalicButton"
        Me.ItalicButton.Size = New System.Drawing.Size(23, 22)
        Me.ItalicButton.Text = "I"
        Me.ItalicButton.ToolTipText = "Corsivo (Control+I)"
        '
        'UnderlineButton
        '
        Me.UnderlineButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.UnderlineButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline)
        Me.UnderlineButton.Image = CType(resources.GetObject("UnderLineButton.Image"), System.Drawing.Image)
        Me.UnderlineButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnderlineButton.Name = "UnderLineButton"
        Me.UnderlineButton.Size = New System.Drawing.Size(23, 22)
        Me.UnderlineButton.Text = "U"
        Me.UnderlineButton.ToolTipText = "Sottolineato (Control+U)"
        '
        'Separator1
        '
        Me.Separator1.Name = "ToolStripSeparator1"
        Me.Separator1.Size = New System.Drawing.Size(6, 25)
        '
        'LeftAlignButton
        '
        Me.LeftAlignButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LeftAlignButton.Image = CType(resources.GetObject("LeftButton.Image"), System.Drawing.Image)
        Me.LeftAlignButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LeftAlignButton.Name = "LeftButton"
        Me.LeftAlignButton.Size = New System.Drawing.Size(23, 22)
        Me.LeftAlignButton.ToolTipText = "Allinea testo a sinistra (Control+L)"
        '
        'RightAlignButton
        '
        Me.RightAlignButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RightAlignButton.Image = CType(resources.GetObject("RightButton.Image"), System.Drawing.Image)
        Me.RightAlignButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RightAlignButton.Name = "RightButton"
        Me.RightAlignButton.Size = New System.Drawing.Size(23, 22)
        Me.RightAlignButton.ToolTipText = "Allinea testo a destra (Control+R)"
        '
        'CenterAlignButton
        '
        Me.CenterAlignButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CenterAlignButton.Image = CType(resources.GetObject("CenterButton.Image"), System.Drawing.Image)
        Me.CenterAlignButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CenterAlignButton.Name = "CenterButton"
        Me.CenterAlignButton.Size = New System.Drawing.Size(23, 22)
        Me.CenterAlignButton.ToolTipText = "Centra testo"
        '
        'JustifyButton
        '
        Me.JustifyButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.JustifyButton.Image = CType(resources.GetObject("JustifyButton.Image"), System.Drawing.Image)
        Me.JustifyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.JustifyButton.Name = "JustifyButton"
        Me.JustifyButton.Size = New System.Drawing.Size(23, 22)
        Me.JustifyButton.ToolTipText = "Giustifica testo"
        '
        'Separator2
        '
        Me.Separator2.Name = "ToolStripSeparator2"
        Me.Separator2.Size = New System.Drawing.Size(6, 25)
        '
        'IndentButton
        '
        Me.IndentButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.IndentButton.Image = CType(resources.GetObject("IndentButton.Image"), System.Drawing.Image)
        Me.IndentButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IndentButton.Name = "IndentButton"
        Me.IndentButton.Size = New System.Drawing.Size(23, 22)
        Me.IndentButton.ToolTipText = "Incolonna rientro"
        '
        'OutdentButton
        '
        Me.OutdentButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OutdentButton.Image = CType(resources.GetObject("OutdentButton.Image"), System.Drawing.Image)
        Me.OutdentButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OutdentButton.Name = "OutdentButton"
        Me.OutdentButton.Size = New System.Drawing.Size(23, 22)
        Me.OutdentButton.ToolTipText = "Excolonna rientro"
        '
        'IndentLabel
        '
        Me.IndentLabel.Name = "IndentLabel"
        Me.IndentLabel.Size = New System.Drawing.Size(18, 22)
        Me.IndentLabel.Text = "0.0"
        '
        'Separator3
        '
        Me.Separator3.Name = "ToolStripSeparator3"
        Me.Separator3.Size = New System.Drawing.Size(6, 25)
        '
        'ImageButton
        '
        Me.ImageButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImageButton.Image = CType(resources.GetObject("ImageButton.Image"), System.Drawing.Image)
        Me.ImageButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImageButton.Name = "ImageButton"
        Me.ImageButton.Size = New System.Drawing.Size(23, 22)
        Me.ImageButton.ToolTipText = "Inserisci immagine (Control+Shift+I)"
        '
        'CutButton
        '
        Me.CutButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutButton.Image = CType(resources.GetObject("CutButton.Image"), System.Drawing.Image)
        Me.CutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutButton.Name = "CutButton"
        Me.CutButton.Size = New System.Drawing.Size(23, 22)
        Me.CutButton.ToolTipText = "Taglia gli oggetti selezionati e ne inserisce una copia nella Clipboard"
        '
        'CopyButton
        '
        Me.CopyButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyButton.Image = CType(resources.GetObject("CopyButton.Image"), System.Drawing.Image)
        Me.CopyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyButton.ToolTipText = "Copia i dati selezionati negli Appunti"
        '
        'PasteButton
        '
        Me.PasteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteButton.Image = CType(resources.GetObject("PasteButton.Image"), System.Drawing.Image)
        Me.PasteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteButton.Name = "PasteButton"
        Me.PasteButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteButton.ToolTipText = "Incolla contenuto degli appunti"
        '
        'RichTextEditor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.RtfBox)
        Me.Name = "TextEditor"
        Me.Size = New System.Drawing.Size(701, 407)
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RtfBox As System.Windows.Forms.RichTextBox
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents FontList As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FontSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BoldButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ItalicButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UnderlineButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LeftAlignButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RightAlignButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CenterAlignButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents JustifyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndentButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OutdentButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IndentLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteButton As System.Windows.Forms.ToolStripButton
End Class
