<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm940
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
        Me.ProfileBox = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.LanguageBox = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.ModifyButton = New System.Windows.Forms.Button
        Me.AlertLabel = New System.Windows.Forms.Label
        Me.ServerTypeBox = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.TestConnectionButton = New System.Windows.Forms.Button
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.DatabaseBox = New System.Windows.Forms.TextBox
        Me.ServerBox = New System.Windows.Forms.TextBox
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.TemplateBox = New System.Windows.Forms.TextBox
        Me.BrowseTemplateButton = New System.Windows.Forms.Button
        Me.PhotoBox = New System.Windows.Forms.TextBox
        Me.BrowsePhotoButton = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DocsBox = New System.Windows.Forms.TextBox
        Me.BrowseDocButton = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.BackupBox = New System.Windows.Forms.TextBox
        Me.BackupButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(800, 15)
        Me.GraphicLabel1.Text = "所有数据库文件要放在一个目录，多个用逗号隔开。"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(1, 402)
        Me.GraphicLabel2.Size = New System.Drawing.Size(800, 15)
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(703, 429)
        Me.ExitButton.TabIndex = 31
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(613, 429)
        Me.OkButton.TabIndex = 30
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 429)
        Me.GuideButton.TabIndex = 28
        '
        'ProfileBox
        '
        Me.ProfileBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProfileBox.FormattingEnabled = True
        Me.ProfileBox.Location = New System.Drawing.Point(15, 50)
        Me.ProfileBox.Name = "ProfileBox"
        Me.ProfileBox.Size = New System.Drawing.Size(185, 238)
        Me.ProfileBox.Sorted = True
        Me.ProfileBox.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Firebrick
        Me.Label1.Location = New System.Drawing.Point(18, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "已有："
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Image = Global.Dalsano.My.Resources.Resources.Button2
        Me.RemoveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RemoveButton.Location = New System.Drawing.Point(15, 357)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(185, 24)
        Me.RemoveButton.TabIndex = 5
        Me.RemoveButton.Tag = ""
        Me.RemoveButton.Text = "  删除"
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Image = Global.Dalsano.My.Resources.Resources.Button1
        Me.AddButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddButton.Location = New System.Drawing.Point(15, 297)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(185, 24)
        Me.AddButton.TabIndex = 3
        Me.AddButton.Tag = ""
        Me.AddButton.Text = "  添加"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'LanguageBox
        '
        Me.LanguageBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.NiuDateTypes
        Me.LanguageBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageBox.FormattingEnabled = True
        Me.LanguageBox.Location = New System.Drawing.Point(320, 235)
        Me.LanguageBox.Name = "LanguageBox"
        Me.LanguageBox.NotNull = False
        Me.LanguageBox.PrimaryKey = False
        Me.LanguageBox.SearchKey = False
        Me.LanguageBox.Size = New System.Drawing.Size(87, 21)
        Me.LanguageBox.TabIndex = 27
        Me.LanguageBox.Tag = "yesno"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(210, 238)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Tag = "yesno"
        Me.Label4.Text = "语言："
        '
        'ModifyButton
        '
        Me.ModifyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ModifyButton.Image = Global.Dalsano.My.Resources.Resources.Button4
        Me.ModifyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ModifyButton.Location = New System.Drawing.Point(15, 327)
        Me.ModifyButton.Name = "ModifyButton"
        Me.ModifyButton.Size = New System.Drawing.Size(185, 24)
        Me.ModifyButton.TabIndex = 4
        Me.ModifyButton.Tag = ""
        Me.ModifyButton.Text = "  切换"
        Me.ModifyButton.UseVisualStyleBackColor = True
        '
        'AlertLabel
        '
        Me.AlertLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlertLabel.ForeColor = System.Drawing.Color.Red
        Me.AlertLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AlertLabel.Location = New System.Drawing.Point(362, 433)
        Me.AlertLabel.Name = "AlertLabel"
        Me.AlertLabel.Size = New System.Drawing.Size(225, 16)
        Me.AlertLabel.TabIndex = 29
        Me.AlertLabel.Text = "注意：保存后将重载所有数据！"
        Me.AlertLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AlertLabel.Visible = False
        '
        'ServerTypeBox
        '
        Me.ServerTypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServerTypeBox.FormattingEnabled = True
        Me.ServerTypeBox.Location = New System.Drawing.Point(320, 50)
        Me.ServerTypeBox.Name = "ServerTypeBox"
        Me.ServerTypeBox.Size = New System.Drawing.Size(385, 21)
        Me.ServerTypeBox.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "数据库："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = Global.Dalsano.My.Resources.Resources.Browse
        Me.BrowseButton.Location = New System.Drawing.Point(711, 100)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseButton.TabIndex = 12
        '
        'TestConnectionButton
        '
        Me.TestConnectionButton.Image = Global.Dalsano.My.Resources.Resources.Checks
        Me.TestConnectionButton.Location = New System.Drawing.Point(748, 100)
        Me.TestConnectionButton.Name = "TestConnectionButton"
        Me.TestConnectionButton.Size = New System.Drawing.Size(31, 25)
        Me.TestConnectionButton.TabIndex = 13
        Me.TestConnectionButton.UseVisualStyleBackColor = True
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.Location = New System.Drawing.Point(210, 80)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(96, 13)
        Me.UsernameLabel.TabIndex = 8
        Me.UsernameLabel.Text = "服务器用户名："
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DatabaseBox
        '
        Me.DatabaseBox.Location = New System.Drawing.Point(320, 103)
        Me.DatabaseBox.Name = "DatabaseBox"
        Me.DatabaseBox.Size = New System.Drawing.Size(385, 20)
        Me.DatabaseBox.TabIndex = 11
        '
        'ServerBox
        '
        Me.ServerBox.Location = New System.Drawing.Point(320, 77)
        Me.ServerBox.Name = "ServerBox"
        Me.ServerBox.Size = New System.Drawing.Size(385, 20)
        Me.ServerBox.TabIndex = 9
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(210, 106)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(101, 13)
        Me.PasswordLabel.TabIndex = 10
        Me.PasswordLabel.Text = "服务器用户密码："
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TemplateBox
        '
        Me.TemplateBox.Location = New System.Drawing.Point(320, 131)
        Me.TemplateBox.Name = "TemplateBox"
        Me.TemplateBox.Size = New System.Drawing.Size(422, 20)
        Me.TemplateBox.TabIndex = 15
        '
        'BrowseTemplateButton
        '
        Me.BrowseTemplateButton.Image = Global.Dalsano.My.Resources.Resources.Browse
        Me.BrowseTemplateButton.Location = New System.Drawing.Point(748, 128)
        Me.BrowseTemplateButton.Name = "BrowseTemplateButton"
        Me.BrowseTemplateButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseTemplateButton.TabIndex = 16
        '
        'PhotoBox
        '
        Me.PhotoBox.Location = New System.Drawing.Point(320, 157)
        Me.PhotoBox.Name = "PhotoBox"
        Me.PhotoBox.Size = New System.Drawing.Size(422, 20)
        Me.PhotoBox.TabIndex = 18
        '
        'BrowsePhotoButton
        '
        Me.BrowsePhotoButton.Image = Global.Dalsano.My.Resources.Resources.Browse
        Me.BrowsePhotoButton.Location = New System.Drawing.Point(748, 154)
        Me.BrowsePhotoButton.Name = "BrowsePhotoButton"
        Me.BrowsePhotoButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowsePhotoButton.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(210, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Tag = ""
        Me.Label3.Text = "Excel模板："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(210, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Tag = ""
        Me.Label5.Text = "照片存放："
        '
        'DocsBox
        '
        Me.DocsBox.Location = New System.Drawing.Point(320, 183)
        Me.DocsBox.Name = "DocsBox"
        Me.DocsBox.Size = New System.Drawing.Size(422, 20)
        Me.DocsBox.TabIndex = 21
        '
        'BrowseDocButton
        '
        Me.BrowseDocButton.Image = Global.Dalsano.My.Resources.Resources.Browse
        Me.BrowseDocButton.Location = New System.Drawing.Point(748, 180)
        Me.BrowseDocButton.Name = "BrowseDocButton"
        Me.BrowseDocButton.Size = New System.Drawing.Size(31, 25)
        Me.BrowseDocButton.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(210, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Tag = ""
        Me.Label6.Text = "文档存放："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(210, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Tag = ""
        Me.Label7.Text = "备份："
        '
        'BackupBox
        '
        Me.BackupBox.Location = New System.Drawing.Point(320, 209)
        Me.BackupBox.Name = "BackupBox"
        Me.BackupBox.Size = New System.Drawing.Size(422, 20)
        Me.BackupBox.TabIndex = 24
        '
        'BackupButton
        '
        Me.BackupButton.Image = Global.Dalsano.My.Resources.Resources.Browse
        Me.BackupButton.Location = New System.Drawing.Point(748, 206)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(31, 25)
        Me.BackupButton.TabIndex = 25
        '
        'Frm940
        '
        Me.ClientSize = New System.Drawing.Size(800, 460)
        Me.Controls.Add(Me.BackupBox)
        Me.Controls.Add(Me.BackupButton)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DocsBox)
        Me.Controls.Add(Me.BrowseDocButton)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PhotoBox)
        Me.Controls.Add(Me.BrowsePhotoButton)
        Me.Controls.Add(Me.TemplateBox)
        Me.Controls.Add(Me.BrowseTemplateButton)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.TestConnectionButton)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.DatabaseBox)
        Me.Controls.Add(Me.ServerBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.ServerTypeBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LanguageBox)
        Me.Controls.Add(Me.ModifyButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.AlertLabel)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.ProfileBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm940"
        Me.Text = "所有设定"
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.ProfileBox, 0)
        Me.Controls.SetChildIndex(Me.AddButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.RemoveButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.AlertLabel, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.ModifyButton, 0)
        Me.Controls.SetChildIndex(Me.LanguageBox, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.ServerTypeBox, 0)
        Me.Controls.SetChildIndex(Me.PasswordLabel, 0)
        Me.Controls.SetChildIndex(Me.ServerBox, 0)
        Me.Controls.SetChildIndex(Me.DatabaseBox, 0)
        Me.Controls.SetChildIndex(Me.UsernameLabel, 0)
        Me.Controls.SetChildIndex(Me.TestConnectionButton, 0)
        Me.Controls.SetChildIndex(Me.BrowseButton, 0)
        Me.Controls.SetChildIndex(Me.BrowseTemplateButton, 0)
        Me.Controls.SetChildIndex(Me.TemplateBox, 0)
        Me.Controls.SetChildIndex(Me.BrowsePhotoButton, 0)
        Me.Controls.SetChildIndex(Me.PhotoBox, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.BrowseDocButton, 0)
        Me.Controls.SetChildIndex(Me.DocsBox, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.BackupButton, 0)
        Me.Controls.SetChildIndex(Me.BackupBox, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProfileBox As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents LanguageBox As Digital.Controls.ComboBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ModifyButton As System.Windows.Forms.Button
    Friend WithEvents AlertLabel As System.Windows.Forms.Label
    Friend WithEvents ServerTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents TestConnectionButton As System.Windows.Forms.Button
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents DatabaseBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents TemplateBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseTemplateButton As System.Windows.Forms.Button
    Friend WithEvents PhotoBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowsePhotoButton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DocsBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseDocButton As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BackupBox As System.Windows.Forms.TextBox
    Friend WithEvents BackupButton As System.Windows.Forms.Button
End Class
