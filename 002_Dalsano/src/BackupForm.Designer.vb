<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupForm
    Inherits Digital.Forms.FrmGraphics

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents TransferButton As System.Windows.Forms.Button
    Friend WithEvents TransferLabel As System.Windows.Forms.Label
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents EmailButton As System.Windows.Forms.Button
    Friend WithEvents TipProvider As System.Windows.Forms.ToolTip

    Private components As System.ComponentModel.IContainer
    Friend WithEvents AutoButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PathLabel = New System.Windows.Forms.Label
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.PathTextBox = New System.Windows.Forms.TextBox
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.TransferButton = New System.Windows.Forms.Button
        Me.TransferLabel = New System.Windows.Forms.Label
        Me.ResultLabel = New System.Windows.Forms.Label
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.EmailButton = New System.Windows.Forms.Button
        Me.AutoButton = New System.Windows.Forms.Button
        Me.TipProvider = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Contenu de GraphicLabel1
        '
        Me.GraphicLabel1.Text = Global.Dalsano.My.Resources.Language.ExportFile
        '
        'OkButton
        '
        Me.OkButton.Text = Global.Dalsano.My.Resources.Language.Browse
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(12, 40)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(223, 13)
        Me.PathLabel.TabIndex = 10
        Me.PathLabel.Text = Global.Dalsano.My.Resources.Language.ChoosefileName
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Image = ImageResources.GetImage02()
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(580, 67)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(85, 24)
        Me.BrowseButton.TabIndex = 12
        Me.BrowseButton.Text = Global.Dalsano.My.Resources.Language.Browse
        Me.TipProvider.SetToolTip(Me.BrowseButton, "Click here to choose the localisation of your file.")
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'PathTextBox
        '
        Me.PathTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PathTextBox.Location = New System.Drawing.Point(15, 70)
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathTextBox.Size = New System.Drawing.Size(559, 20)
        Me.PathTextBox.TabIndex = 13
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Location = New System.Drawing.Point(12, 110)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(265, 13)
        Me.InfoLabel.TabIndex = 14
        Me.InfoLabel.Text = Global.Dalsano.My.Resources.Language.TextLabel2
        '
        'TransferButton
        '
        Me.TransferButton.Image = ImageResources.GetImage17()
        Me.TransferButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TransferButton.Location = New System.Drawing.Point(15, 210)
        Me.TransferButton.Name = "TransferButton"
        Me.TransferButton.Size = New System.Drawing.Size(200, 24)
        Me.TransferButton.TabIndex = 15
        Me.TransferButton.Text = Global.Dalsano.My.Resources.Language.Transfer
        Me.TransferButton.UseVisualStyleBackColor = True
        Me.TransferButton.Visible = False
        '
        'TransferLabel
        '
        Me.TransferLabel.AutoSize = True
        Me.TransferLabel.ForeColor = System.Drawing.Color.Brown
        Me.TransferLabel.Location = New System.Drawing.Point(12, 154)
        Me.TransferLabel.Name = "TransferLabel"
        Me.TransferLabel.Size = New System.Drawing.Size(737, 13)
        Me.TransferLabel.TabIndex = 16
        Me.TransferLabel.Text = "Wait for Export and uploading the database"
        Me.TransferLabel.Visible = False
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.ForeColor = System.Drawing.Color.Blue
        Me.ResultLabel.Location = New System.Drawing.Point(12, 246)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(111, 13)
        Me.ResultLabel.TabIndex = 17
        Me.ResultLabel.Text = "Upload ... 100%"
        Me.ResultLabel.Visible = False
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.ForeColor = System.Drawing.Color.Brown
        Me.EmailLabel.Location = New System.Drawing.Point(12, 175)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(458, 13)
        Me.EmailLabel.TabIndex = 18
        Me.EmailLabel.Text = "Notification Email has been sent"
        Me.EmailLabel.Visible = False
        '
        'EmailButton
        '
        Me.EmailButton.Image = ImageResources.GetImage15()
        Me.EmailButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EmailButton.Location = New System.Drawing.Point(270, 210)
        Me.EmailButton.Name = "EmailButton"
        Me.EmailButton.Size = New System.Drawing.Size(200, 24)
        Me.EmailButton.TabIndex = 19
        Me.EmailButton.Text = "Verify Email Sent"
        Me.EmailButton.UseVisualStyleBackColor = True
        Me.EmailButton.Visible = False
        '
        'AutoButton
        '
        Me.AutoButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoButton.Image = ImageResources.GetImage28()
        Me.AutoButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AutoButton.Location = New System.Drawing.Point(671, 67)
        Me.AutoButton.Name = "AutoButton"
        Me.AutoButton.Size = New System.Drawing.Size(84, 24)
        Me.AutoButton.TabIndex = 20
        Me.AutoButton.Text = Global.Dalsano.My.Resources.Language.Auto
        Me.TipProvider.SetToolTip(Me.AutoButton, "Click here to export your database")
        Me.AutoButton.UseVisualStyleBackColor = True
        '
        'BackupForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.AutoButton)
        Me.Controls.Add(Me.EmailButton)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.TransferLabel)
        Me.Controls.Add(Me.TransferButton)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.PathLabel)
        Me.Controls.Add(Me.PathTextBox)
        Me.Controls.Add(Me.BrowseButton)
        Me.Name = "BackupForm"
        Me.Text = "Export"
        Me.TipControl = Me.TipProvider
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.BrowseButton, 0)
        Me.Controls.SetChildIndex(Me.PathTextBox, 0)
        Me.Controls.SetChildIndex(Me.PathLabel, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.InfoLabel, 0)
        Me.Controls.SetChildIndex(Me.TransferButton, 0)
        Me.Controls.SetChildIndex(Me.TransferLabel, 0)
        Me.Controls.SetChildIndex(Me.ResultLabel, 0)
        Me.Controls.SetChildIndex(Me.EmailLabel, 0)
        Me.Controls.SetChildIndex(Me.EmailButton, 0)
        Me.Controls.SetChildIndex(Me.AutoButton, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
