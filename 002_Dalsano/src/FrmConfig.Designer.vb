<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfig))
        Me.OkButton = New System.Windows.Forms.Button
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ServerBox = New System.Windows.Forms.TextBox
        Me.DatabaseBox = New System.Windows.Forms.TextBox
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.TestConnectionButton = New System.Windows.Forms.Button
        Me.ServerTypeBox = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TemplateBox = New System.Windows.Forms.TextBox
        Me.BrowseTemplateButton = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.PhotoBox = New System.Windows.Forms.TextBox
        Me.BrowsePhotoButton = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.DocsBox = New System.Windows.Forms.TextBox
        Me.BrowseDocButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.BackupBox = New System.Windows.Forms.TextBox
        Me.BackupButton = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.Enabled = False
        Me.OkButton.Image = ImageResources.GetImage30()
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(688, 215)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(95, 25)
        Me.OkButton.TabIndex = 11
        Me.OkButton.Text = "OK"
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.Location = New System.Drawing.Point(305, 75)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(96, 13)
        Me.UsernameLabel.TabIndex = 3
        Me.UsernameLabel.Text = "Database Name:"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(305, 101)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(101, 13)
        Me.PasswordLabel.TabIndex = 5
        Me.PasswordLabel.Text = "File On the Server:"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.GetImage06()
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(309, 215)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(95, 25)
        Me.CloseButton.TabIndex = 10
        Me.CloseButton.Text = "Cancel"
        '
        'ServerBox
        '
        Me.ServerBox.Location = New System.Drawing.Point(415, 72)
        Me.ServerBox.Name = "ServerBox"
        Me.ServerBox.Size = New System.Drawing.Size(368, 20)
        Me.ServerBox.TabIndex = 4
        '
        'DatabaseBox
        '
        Me.DatabaseBox.Location = New System.Drawing.Point(415, 98)
        Me.DatabaseBox.Name = "DatabaseBox"
        Me.DatabaseBox.Size = New System.Drawing.Size(294, 20)
        Me.DatabaseBox.TabIndex = 6
        '
        'MainPanel
        '
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.BrowseButton)
        Me.MainPanel.Controls.Add(Me.TestConnectionButton)
        Me.MainPanel.Controls.Add(Me.ServerTypeBox)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.Tab)
        Me.MainPanel.Controls.Add(Me.Label1)
        Me.MainPanel.Controls.Add(Me.PictureBox1)
        Me.MainPanel.Controls.Add(Me.UsernameLabel)
        Me.MainPanel.Controls.Add(Me.OkButton)
        Me.MainPanel.Controls.Add(Me.DatabaseBox)
        Me.MainPanel.Controls.Add(Me.ServerBox)
        Me.MainPanel.Controls.Add(Me.PasswordLabel)
        Me.MainPanel.Controls.Add(Me.CloseButton)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(800, 250)
        Me.MainPanel.TabIndex = 0
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetImage02()
        Me.BrowseButton.Location = New System.Drawing.Point(715, 95)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseButton.TabIndex = 7
        '
        'TestConnectionButton
        '
        Me.TestConnectionButton.Image = ImageResources.GetImage03()
        Me.TestConnectionButton.Location = New System.Drawing.Point(752, 95)
        Me.TestConnectionButton.Name = "TestConnectionButton"
        Me.TestConnectionButton.Size = New System.Drawing.Size(31, 25)
        Me.TestConnectionButton.TabIndex = 8
        Me.TestConnectionButton.UseVisualStyleBackColor = True
        '
        'ServerTypeBox
        '
        Me.ServerTypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServerTypeBox.FormattingEnabled = True
        Me.ServerTypeBox.Location = New System.Drawing.Point(415, 45)
        Me.ServerTypeBox.Name = "ServerTypeBox"
        Me.ServerTypeBox.Size = New System.Drawing.Size(368, 21)
        Me.ServerTypeBox.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(305, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Server Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Location = New System.Drawing.Point(305, 130)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(490, 79)
        Me.Tab.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TemplateBox)
        Me.TabPage1.Controls.Add(Me.BrowseTemplateButton)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(482, 50)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Templates"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TemplateBox
        '
        Me.TemplateBox.Location = New System.Drawing.Point(15, 14)
        Me.TemplateBox.Name = "TemplateBox"
        Me.TemplateBox.Size = New System.Drawing.Size(422, 20)
        Me.TemplateBox.TabIndex = 0
        '
        'BrowseTemplateButton
        '
        Me.BrowseTemplateButton.Image = ImageResources.GetImage02()
        Me.BrowseTemplateButton.Location = New System.Drawing.Point(443, 11)
        Me.BrowseTemplateButton.Name = "BrowseTemplateButton"
        Me.BrowseTemplateButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseTemplateButton.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PhotoBox)
        Me.TabPage2.Controls.Add(Me.BrowsePhotoButton)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(482, 50)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Photos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PhotoBox
        '
        Me.PhotoBox.Location = New System.Drawing.Point(15, 14)
        Me.PhotoBox.Name = "PhotoBox"
        Me.PhotoBox.Size = New System.Drawing.Size(422, 20)
        Me.PhotoBox.TabIndex = 0
        '
        'BrowsePhotoButton
        '
        Me.BrowsePhotoButton.Image = ImageResources.GetImage02()
        Me.BrowsePhotoButton.Location = New System.Drawing.Point(443, 11)
        Me.BrowsePhotoButton.Name = "BrowsePhotoButton"
        Me.BrowsePhotoButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowsePhotoButton.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DocsBox)
        Me.TabPage3.Controls.Add(Me.BrowseDocButton)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(482, 50)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Documents"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DocsBox
        '
        Me.DocsBox.Location = New System.Drawing.Point(15, 14)
        Me.DocsBox.Name = "DocsBox"
        Me.DocsBox.Size = New System.Drawing.Size(422, 20)
        Me.DocsBox.TabIndex = 0
        '
        'BrowseDocButton
        '
        Me.BrowseDocButton.Image = ImageResources.GetImage02()
        Me.BrowseDocButton.Location = New System.Drawing.Point(443, 11)
        Me.BrowseDocButton.Name = "BrowseDocButton"
        Me.BrowseDocButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseDocButton.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Label1.Location = New System.Drawing.Point(305, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(262, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Set Your Database and File Folders:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(290, 248)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.BackupBox)
        Me.TabPage4.Controls.Add(Me.BackupButton)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(482, 50)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Backup"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'BackupBox
        '
        Me.BackupBox.Location = New System.Drawing.Point(14, 14)
        Me.BackupBox.Name = "BackupBox"
        Me.BackupBox.Size = New System.Drawing.Size(422, 20)
        Me.BackupBox.TabIndex = 2
        '
        'BackupButton
        '
        Me.BackupButton.Image = ImageResources.GetImage02()
        Me.BackupButton.Location = New System.Drawing.Point(442, 11)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(31, 25)
        Me.BackupButton.TabIndex = 3
        '
        'FrmConfig
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.MainPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ServerBox As System.Windows.Forms.TextBox
    Friend WithEvents DatabaseBox As System.Windows.Forms.TextBox
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BrowseTemplateButton As System.Windows.Forms.Button
    Friend WithEvents TemplateBox As System.Windows.Forms.TextBox
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents PhotoBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowsePhotoButton As System.Windows.Forms.Button
    Friend WithEvents ServerTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DocsBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseDocButton As System.Windows.Forms.Button
    Friend WithEvents TestConnectionButton As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents BackupBox As System.Windows.Forms.TextBox
    Friend WithEvents BackupButton As System.Windows.Forms.Button

End Class
