<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm
    Inherits Digital.Forms.FrmGraphics

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.PathLabel = New System.Windows.Forms.Label
        Me.PathTextBox = New System.Windows.Forms.TextBox
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.ResultGrid = New System.Windows.Forms.DataGridView
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.InputGroup = New System.Windows.Forms.GroupBox
        Me.ExcelButton = New System.Windows.Forms.Button
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Importazione Piano dei Conti"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.Enabled = False
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "&Ok"
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 3
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(20, 25)
        Me.PathLabel.Name = "Label1"
        Me.PathLabel.Size = New System.Drawing.Size(130, 13)
        Me.PathLabel.TabIndex = 0
        Me.PathLabel.Text = "File Importazione Conti"
        '
        'PathTextBox
        '
        Me.PathTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathTextBox.Location = New System.Drawing.Point(172, 22)
        Me.PathTextBox.Name = "TextBox1"
        Me.PathTextBox.Size = New System.Drawing.Size(459, 20)
        Me.PathTextBox.TabIndex = 1
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Image = ImageResources.GetImage02()
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(637, 19)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(85, 24)
        Me.BrowseButton.TabIndex = 2
        Me.BrowseButton.Text = "Apri"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'ResultGrid
        '
        Me.ResultGrid.AllowUserToAddRows = False
        Me.ResultGrid.AllowUserToDeleteRows = False
        Me.ResultGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultGrid.Location = New System.Drawing.Point(23, 84)
        Me.ResultGrid.Name = "Grid"
        Me.ResultGrid.ReadOnly = True
        Me.ResultGrid.Size = New System.Drawing.Size(699, 266)
        Me.ResultGrid.TabIndex = 5
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Location = New System.Drawing.Point(20, 58)
        Me.InfoLabel.Name = "Label2"
        Me.InfoLabel.Size = New System.Drawing.Size(30, 13)
        Me.InfoLabel.TabIndex = 3
        Me.InfoLabel.Text = "Log :"
        '
        'InputGroup
        '
        Me.InputGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputGroup.Controls.Add(Me.ExcelButton)
        Me.InputGroup.Controls.Add(Me.BrowseButton)
        Me.InputGroup.Controls.Add(Me.InfoLabel)
        Me.InputGroup.Controls.Add(Me.PathTextBox)
        Me.InputGroup.Controls.Add(Me.ResultGrid)
        Me.InputGroup.Controls.Add(Me.PathLabel)
        Me.InputGroup.Location = New System.Drawing.Point(12, 30)
        Me.InputGroup.Name = "GroupBox1"
        Me.InputGroup.Size = New System.Drawing.Size(741, 370)
        Me.InputGroup.TabIndex = 1
        Me.InputGroup.TabStop = False
        Me.InputGroup.Text = "Importazione Piano dei Conti"
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Enabled = False
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.Location = New System.Drawing.Point(685, 55)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(36, 24)
        Me.ExcelButton.TabIndex = 4
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'ImportForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.InputGroup)
        Me.Name = "Frm954"
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.InputGroup, 0)
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents ResultGrid As System.Windows.Forms.DataGridView
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents InputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ExcelButton As System.Windows.Forms.Button
End Class
