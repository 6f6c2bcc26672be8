<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPreview
    Inherits Digital.Forms.FrmGraphics

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreview))
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.CodeComboBox = New Digital.Controls.ComboBoxEx
        Me.PreviewButton = New System.Windows.Forms.Button
        Me.Descr1 = New System.Windows.Forms.Label
        Me.ModelLabel = New System.Windows.Forms.Label
        Me.PdfButton = New System.Windows.Forms.Button
        Me.WordButton = New System.Windows.Forms.Button
        Me.TextViewer = New DocumentEditor
        Me.PrintButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(890, 15)
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Stampa"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(1, 510)
        Me.GraphicLabel2.Size = New System.Drawing.Size(890, 15)
        Me.GraphicLabel2.TabIndex = 5
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(795, 535)
        Me.ExitButton.TabIndex = 12
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(705, 535)
        Me.OkButton.TabIndex = 11
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 535)
        Me.GuideButton.TabIndex = 6
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(10, 30)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(86, 13)
        Me.HeaderLabel.TabIndex = 1
        Me.HeaderLabel.Text = "Codice Modello:"
        '
        'CodeComboBox
        '
        Me.CodeComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.IsText
        Me.CodeComboBox.DisplayMember = "Descr"
        Me.CodeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CodeComboBox.FormattingEnabled = True
        Me.CodeComboBox.Location = New System.Drawing.Point(115, 25)
        Me.CodeComboBox.Name = "CodeComboBox"
        Me.CodeComboBox.NotNull = False
        Me.CodeComboBox.PrimaryKey = False
        Me.CodeComboBox.SearchKey = False
        Me.CodeComboBox.Size = New System.Drawing.Size(525, 21)
        Me.CodeComboBox.TabIndex = 2
        Me.CodeComboBox.ValueMember = "Data"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = CType(resources.GetObject("PreviewButton.Image"), System.Drawing.Image)
        Me.PreviewButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PreviewButton.Location = New System.Drawing.Point(655, 24)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(100, 24)
        Me.PreviewButton.TabIndex = 3
        Me.PreviewButton.Text = "Anteprima"
        Me.PreviewButton.UseVisualStyleBackColor = True
        '
        'Descr1
        '
        Me.Descr1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Descr1.AutoSize = True
        Me.Descr1.BackColor = System.Drawing.Color.White
        Me.Descr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descr1.Location = New System.Drawing.Point(470, 539)
        Me.Descr1.Name = "Descr1"
        Me.Descr1.Size = New System.Drawing.Size(15, 15)
        Me.Descr1.TabIndex = 10
        Me.Descr1.Text = "..."
        Me.Descr1.Visible = False
        '
        'ModelLabel
        '
        Me.ModelLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ModelLabel.AutoSize = True
        Me.ModelLabel.Location = New System.Drawing.Point(410, 541)
        Me.ModelLabel.Name = "ModelLabel"
        Me.ModelLabel.Size = New System.Drawing.Size(44, 13)
        Me.ModelLabel.TabIndex = 9
        Me.ModelLabel.Text = "Modello"
        Me.ModelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ModelLabel.Visible = False
        '
        'PdfButton
        '
        Me.PdfButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PdfButton.Enabled = False
        Me.PdfButton.Image = CType(resources.GetObject("PdfButton.Image"), System.Drawing.Image)
        Me.PdfButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PdfButton.Location = New System.Drawing.Point(194, 535)
        Me.PdfButton.Name = "PdfButton"
        Me.PdfButton.Size = New System.Drawing.Size(85, 24)
        Me.PdfButton.TabIndex = 8
        Me.PdfButton.Text = "Acrobat"
        Me.PdfButton.UseVisualStyleBackColor = True
        '
        'WordButton
        '
        Me.WordButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WordButton.Enabled = False
        Me.WordButton.Image = CType(resources.GetObject("WordButton.Image"), System.Drawing.Image)
        Me.WordButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WordButton.Location = New System.Drawing.Point(103, 535)
        Me.WordButton.Name = "WordButton"
        Me.WordButton.Size = New System.Drawing.Size(85, 24)
        Me.WordButton.TabIndex = 7
        Me.WordButton.Text = "Word"
        Me.WordButton.UseVisualStyleBackColor = True
        '
        'TextViewer
        '
        Me.TextViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextViewer.Location = New System.Drawing.Point(10, 55)
        Me.TextViewer.Name = "TextViewer"
        Me.TextViewer.Size = New System.Drawing.Size(870, 440)
        Me.TextViewer.TabIndex = 4
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.Enabled = False
        Me.PrintButton.Image = ImageResources.GetImage43()
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.Location = New System.Drawing.Point(285, 535)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(85, 24)
        Me.PrintButton.TabIndex = 13
        Me.PrintButton.Text = "Stampa"
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'FrmPreview
        '
        Me.ClientSize = New System.Drawing.Size(892, 566)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.TextViewer)
        Me.Controls.Add(Me.Descr1)
        Me.Controls.Add(Me.ModelLabel)
        Me.Controls.Add(Me.PdfButton)
        Me.Controls.Add(Me.WordButton)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.CodeComboBox)
        Me.Controls.Add(Me.PreviewButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPreview"
        Me.Text = "Anteprima"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.PreviewButton, 0)
        Me.Controls.SetChildIndex(Me.CodeComboBox, 0)
        Me.Controls.SetChildIndex(Me.HeaderLabel, 0)
        Me.Controls.SetChildIndex(Me.WordButton, 0)
        Me.Controls.SetChildIndex(Me.PdfButton, 0)
        Me.Controls.SetChildIndex(Me.ModelLabel, 0)
        Me.Controls.SetChildIndex(Me.Descr1, 0)
        Me.Controls.SetChildIndex(Me.TextViewer, 0)
        Me.Controls.SetChildIndex(Me.PrintButton, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents CodeComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents PreviewButton As System.Windows.Forms.Button
    Friend WithEvents Descr1 As System.Windows.Forms.Label
    Friend WithEvents ModelLabel As System.Windows.Forms.Label
    Friend WithEvents PdfButton As System.Windows.Forms.Button
    Friend WithEvents WordButton As System.Windows.Forms.Button
    Friend WithEvents TextViewer As DocumentEditor
    Friend WithEvents PrintButton As System.Windows.Forms.Button
End Class
