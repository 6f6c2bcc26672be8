<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm005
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ModifyButton = New System.Windows.Forms.Button
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.ProfileBox = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.TestConnectionButton = New System.Windows.Forms.Button
        Me.ServerTypeBox = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.DatabaseBox = New System.Windows.Forms.TextBox
        Me.ServerBox = New System.Windows.Forms.TextBox
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.TemplateBox = New System.Windows.Forms.TextBox
        Me.BrowseTemplateButton = New System.Windows.Forms.Button
        Me.PhotoBox = New System.Windows.Forms.TextBox
        Me.BrowsePhotoButton = New System.Windows.Forms.Button
        Me.DocsBox = New System.Windows.Forms.TextBox
        Me.BrowseDocButton = New System.Windows.Forms.Button
        Me.BackupBox = New System.Windows.Forms.TextBox
        Me.BackupButton = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LanguageBox = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(818, 15)
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Database profiles"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(1, 464)
        Me.GraphicLabel2.Size = New System.Drawing.Size(818, 15)
        Me.GraphicLabel2.TabIndex = 28
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(723, 489)
        Me.ExitButton.TabIndex = 31
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(633, 489)
        Me.OkButton.TabIndex = 30
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 489)
        Me.GuideButton.TabIndex = 29
        '
        'ModifyButton
        '
        Me.ModifyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ModifyButton.Image = CType(My.Resources.Edit, System.Drawing.Image)
        Me.ModifyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ModifyButton.Location = New System.Drawing.Point(15, 376)
        Me.ModifyButton.Name = "ModifyButton"
        Me.ModifyButton.Size = New System.Drawing.Size(170, 24)
        Me.ModifyButton.TabIndex = 4
        Me.ModifyButton.Tag = "Profiles"
        Me.ModifyButton.Text = "Modify"
        Me.ModifyButton.UseVisualStyleBackColor = True
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Image = CType(My.Resources.Delete, System.Drawing.Image)
        Me.RemoveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RemoveButton.Location = New System.Drawing.Point(15, 406)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(170, 24)
        Me.RemoveButton.TabIndex = 5
        Me.RemoveButton.Tag = "Profiles"
        Me.RemoveButton.Text = "Remove"
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Image = CType(My.Resources.Add, System.Drawing.Image)
        Me.AddButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddButton.Location = New System.Drawing.Point(15, 346)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(170, 24)
        Me.AddButton.TabIndex = 3
        Me.AddButton.Tag = "Profiles"
        Me.AddButton.Text = "Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'ProfileBox
        '
        Me.ProfileBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProfileBox.FormattingEnabled = True
        Me.ProfileBox.Location = New System.Drawing.Point(15, 50)
        Me.ProfileBox.Name = "ProfileBox"
        Me.ProfileBox.Size = New System.Drawing.Size(180, 277)
        Me.ProfileBox.Sorted = True
        Me.ProfileBox.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Firebrick
        Me.Label1.Location = New System.Drawing.Point(12, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "default"
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Image = CType(My.Resources.Folder, System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(740, 100)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseButton.TabIndex = 12
        '
        'TestConnectionButton
        '
        Me.TestConnectionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TestConnectionButton.Image = CType(My.Resources.Connect, System.Drawing.Image)
        Me.TestConnectionButton.Location = New System.Drawing.Point(777, 100)
        Me.TestConnectionButton.Name = "TestConnectionButton"
        Me.TestConnectionButton.Size = New System.Drawing.Size(31, 25)
        Me.TestConnectionButton.TabIndex = 13
        Me.TestConnectionButton.UseVisualStyleBackColor = True
        '
        'ServerTypeBox
        '
        Me.ServerTypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServerTypeBox.FormattingEnabled = True
        Me.ServerTypeBox.Location = New System.Drawing.Point(320, 50)
        Me.ServerTypeBox.Name = "ServerTypeBox"
        Me.ServerTypeBox.Size = New System.Drawing.Size(284, 21)
        Me.ServerTypeBox.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Server type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.Location = New System.Drawing.Point(210, 80)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(96, 13)
        Me.UsernameLabel.TabIndex = 8
        Me.UsernameLabel.Text = "Server"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DatabaseBox
        '
        Me.DatabaseBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DatabaseBox.Location = New System.Drawing.Point(320, 103)
        Me.DatabaseBox.Name = "DatabaseBox"
        Me.DatabaseBox.Size = New System.Drawing.Size(414, 20)
        Me.DatabaseBox.TabIndex = 11
        '
        'ServerBox
        '
        Me.ServerBox.Location = New System.Drawing.Point(320, 77)
        Me.ServerBox.Name = "ServerBox"
        Me.ServerBox.Size = New System.Drawing.Size(284, 20)
        Me.ServerBox.TabIndex = 9
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(210, 106)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(101, 13)
        Me.PasswordLabel.TabIndex = 10
        Me.PasswordLabel.Text = "Database"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TemplateBox
        '
        Me.TemplateBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TemplateBox.Location = New System.Drawing.Point(320, 152)
        Me.TemplateBox.Name = "TemplateBox"
        Me.TemplateBox.Size = New System.Drawing.Size(451, 20)
        Me.TemplateBox.TabIndex = 15
        '
        'BrowseTemplateButton
        '
        Me.BrowseTemplateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseTemplateButton.Image = CType(My.Resources.Folder, System.Drawing.Image)
        Me.BrowseTemplateButton.Location = New System.Drawing.Point(777, 149)
        Me.BrowseTemplateButton.Name = "BrowseTemplateButton"
        Me.BrowseTemplateButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseTemplateButton.TabIndex = 16
        '
        'PhotoBox
        '
        Me.PhotoBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PhotoBox.Location = New System.Drawing.Point(320, 178)
        Me.PhotoBox.Name = "PhotoBox"
        Me.PhotoBox.Size = New System.Drawing.Size(451, 20)
        Me.PhotoBox.TabIndex = 18
        '
        'BrowsePhotoButton
        '
        Me.BrowsePhotoButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowsePhotoButton.Image = CType(My.Resources.Folder, System.Drawing.Image)
        Me.BrowsePhotoButton.Location = New System.Drawing.Point(777, 175)
        Me.BrowsePhotoButton.Name = "BrowsePhotoButton"
        Me.BrowsePhotoButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowsePhotoButton.TabIndex = 19
        '
        'DocsBox
        '
        Me.DocsBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DocsBox.Location = New System.Drawing.Point(320, 204)
        Me.DocsBox.Name = "DocsBox"
        Me.DocsBox.Size = New System.Drawing.Size(451, 20)
        Me.DocsBox.TabIndex = 21
        '
        'BrowseDocButton
        '
        Me.BrowseDocButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseDocButton.Image = CType(My.Resources.Folder, System.Drawing.Image)
        Me.BrowseDocButton.Location = New System.Drawing.Point(777, 201)
        Me.BrowseDocButton.Name = "BrowseDocButton"
        Me.BrowseDocButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseDocButton.TabIndex = 22
        '
        'BackupBox
        '
        Me.BackupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupBox.Location = New System.Drawing.Point(320, 230)
        Me.BackupBox.Name = "BackupBox"
        Me.BackupBox.Size = New System.Drawing.Size(451, 20)
        Me.BackupBox.TabIndex = 24
        '
        'BackupButton
        '
        Me.BackupButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupButton.Image = CType(My.Resources.Folder, System.Drawing.Image)
        Me.BackupButton.Location = New System.Drawing.Point(777, 227)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(31, 25)
        Me.BackupButton.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(210, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Templates"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(210, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Photos"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 207)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Documents"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(210, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Backup"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LanguageBox
        '
        Me.LanguageBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageBox.FormattingEnabled = True
        Me.LanguageBox.Location = New System.Drawing.Point(320, 270)
        Me.LanguageBox.Name = "LanguageBox"
        Me.LanguageBox.Size = New System.Drawing.Size(80, 21)
        Me.LanguageBox.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(210, 273)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Language"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm005
        '
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LanguageBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BackupBox)
        Me.Controls.Add(Me.BackupButton)
        Me.Controls.Add(Me.DocsBox)
        Me.Controls.Add(Me.BrowseDocButton)
        Me.Controls.Add(Me.PhotoBox)
        Me.Controls.Add(Me.BrowsePhotoButton)
        Me.Controls.Add(Me.BrowseTemplateButton)
        Me.Controls.Add(Me.TemplateBox)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.TestConnectionButton)
        Me.Controls.Add(Me.ServerTypeBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.DatabaseBox)
        Me.Controls.Add(Me.ServerBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.ModifyButton)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.ProfileBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm005"
        Me.Text = "default"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.ProfileBox, 0)
        Me.Controls.SetChildIndex(Me.AddButton, 0)
        Me.Controls.SetChildIndex(Me.RemoveButton, 0)
        Me.Controls.SetChildIndex(Me.ModifyButton, 0)
        Me.Controls.SetChildIndex(Me.PasswordLabel, 0)
        Me.Controls.SetChildIndex(Me.ServerBox, 0)
        Me.Controls.SetChildIndex(Me.DatabaseBox, 0)
        Me.Controls.SetChildIndex(Me.UsernameLabel, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.ServerTypeBox, 0)
        Me.Controls.SetChildIndex(Me.TestConnectionButton, 0)
        Me.Controls.SetChildIndex(Me.BrowseButton, 0)
        Me.Controls.SetChildIndex(Me.TemplateBox, 0)
        Me.Controls.SetChildIndex(Me.BrowseTemplateButton, 0)
        Me.Controls.SetChildIndex(Me.BrowsePhotoButton, 0)
        Me.Controls.SetChildIndex(Me.PhotoBox, 0)
        Me.Controls.SetChildIndex(Me.BrowseDocButton, 0)
        Me.Controls.SetChildIndex(Me.DocsBox, 0)
        Me.Controls.SetChildIndex(Me.BackupButton, 0)
        Me.Controls.SetChildIndex(Me.BackupBox, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.LanguageBox, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ModifyButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents ProfileBox As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents TestConnectionButton As System.Windows.Forms.Button
    Friend WithEvents ServerTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents DatabaseBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents TemplateBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseTemplateButton As System.Windows.Forms.Button
    Friend WithEvents PhotoBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowsePhotoButton As System.Windows.Forms.Button
    Friend WithEvents DocsBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseDocButton As System.Windows.Forms.Button
    Friend WithEvents BackupBox As System.Windows.Forms.TextBox
    Friend WithEvents BackupButton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LanguageBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
