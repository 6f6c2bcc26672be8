<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameBox = New System.Windows.Forms.TextBox()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.VersionCaptionLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.DbBox = New System.Windows.Forms.ComboBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ImagePanel = New System.Windows.Forms.Panel()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.ImagePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameLabel.Location = New System.Drawing.Point(415, 40)
        Me.UsernameLabel.Name = StringTable.Resolve(-1070082134)
        Me.UsernameLabel.Size = New System.Drawing.Size(48, 17)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = StringTable.Resolve(-1070324915)
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.Location = New System.Drawing.Point(415, 120)
        Me.PasswordLabel.Name = StringTable.Resolve(-1070082055)
        Me.PasswordLabel.Size = New System.Drawing.Size(77, 17)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = StringTable.Resolve(-1070324871)
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameBox
        '
        Me.UsernameBox.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameBox.Location = New System.Drawing.Point(415, 63)
        Me.UsernameBox.Name = StringTable.Resolve(-1070168304)
        Me.UsernameBox.Size = New System.Drawing.Size(205, 23)
        Me.UsernameBox.TabIndex = 1
        '
        'PasswordBox
        '
        Me.PasswordBox.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordBox.Location = New System.Drawing.Point(415, 143)
        Me.PasswordBox.Name = StringTable.Resolve(-1070168321)
        Me.PasswordBox.PasswordChar = "*"c
        Me.PasswordBox.Size = New System.Drawing.Size(205, 23)
        Me.PasswordBox.TabIndex = 3
        '
        'VersionCaptionLabel
        '
        Me.VersionCaptionLabel.AutoSize = True
        Me.VersionCaptionLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionCaptionLabel.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.VersionCaptionLabel.Location = New System.Drawing.Point(3, 245)
        Me.VersionCaptionLabel.Name = StringTable.Resolve(-1070168871)
        Me.VersionCaptionLabel.Size = New System.Drawing.Size(72, 17)
        Me.VersionCaptionLabel.TabIndex = 6
        Me.VersionCaptionLabel.Text = StringTable.Resolve(-1070324888)
        Me.VersionCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.VersionLabel.Location = New System.Drawing.Point(85, 245)
        Me.VersionLabel.Name = StringTable.Resolve(-1070324889)
        Me.VersionLabel.Size = New System.Drawing.Size(88, 17)
        Me.VersionLabel.TabIndex = 7
        Me.VersionLabel.Text = StringTable.Resolve(-1070324854)
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MsgLabel
        '
        Me.MsgLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.Salmon
        Me.MsgLabel.Location = New System.Drawing.Point(325, 239)
        Me.MsgLabel.Name = StringTable.Resolve(-1070127629)
        Me.MsgLabel.Size = New System.Drawing.Size(290, 23)
        Me.MsgLabel.TabIndex = 8
        Me.MsgLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainPanel
        '
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.ImagePanel)
        Me.MainPanel.Controls.Add(Me.DbBox)
        Me.MainPanel.Controls.Add(Me.MsgLabel)
        Me.MainPanel.Controls.Add(Me.VersionLabel)
        Me.MainPanel.Controls.Add(Me.OkButton)
        Me.MainPanel.Controls.Add(Me.VersionCaptionLabel)
        Me.MainPanel.Controls.Add(Me.UsernameLabel)
        Me.MainPanel.Controls.Add(Me.PasswordLabel)
        Me.MainPanel.Controls.Add(Me.CloseButton)
        Me.MainPanel.Controls.Add(Me.UsernameBox)
        Me.MainPanel.Controls.Add(Me.PasswordBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = StringTable.Resolve(-1070082522)
        Me.MainPanel.Size = New System.Drawing.Size(635, 280)
        Me.MainPanel.TabIndex = 9
        '
        'DbBox
        '
        Me.DbBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DbBox.FormattingEnabled = True
        Me.DbBox.Location = New System.Drawing.Point(415, 3)
        Me.DbBox.Name = StringTable.Resolve(-1070324805)
        Me.DbBox.Size = New System.Drawing.Size(215, 21)
        Me.DbBox.Sorted = True
        Me.DbBox.TabIndex = 9
        Me.DbBox.Visible = False
        '
        'OkButton
        '
        Me.OkButton.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Image = CType(Global.Dalsano.ImageResources.GetImage30(), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(526, 209)
        Me.OkButton.Name = StringTable.Resolve(-1070128129)
        Me.OkButton.Size = New System.Drawing.Size(94, 25)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = StringTable.Resolve(-1070082128)
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(Global.Dalsano.ImageResources.GetImage06(), System.Drawing.Image)
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(415, 209)
        Me.CloseButton.Name = StringTable.Resolve(-1070128153)
        Me.CloseButton.Size = New System.Drawing.Size(94, 25)
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.Text = StringTable.Resolve(-1070324809)
        '
        'ImagePanel
        '
        Me.ImagePanel.BackgroundImage = CType(resources.GetObject(StringTable.Resolve(-1070324827)), System.Drawing.Image)
        Me.ImagePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ImagePanel.Controls.Add(Me.SubtitleLabel)
        Me.ImagePanel.Controls.Add(Me.TitleLabel)
        Me.ImagePanel.Location = New System.Drawing.Point(-1, -1)
        Me.ImagePanel.Name = StringTable.Resolve(-1070324794)
        Me.ImagePanel.Size = New System.Drawing.Size(400, 235)
        Me.ImagePanel.TabIndex = 10
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.SubtitleLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070324745), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.Blue
        Me.SubtitleLabel.Location = New System.Drawing.Point(167, 50)
        Me.SubtitleLabel.Name = StringTable.Resolve(-1070169743)
        Me.SubtitleLabel.Size = New System.Drawing.Size(130, 19)
        Me.SubtitleLabel.TabIndex = 1
        Me.SubtitleLabel.Text = StringTable.Resolve(-1070324764)
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.Resolve(-1070324745), 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Blue
        Me.TitleLabel.Location = New System.Drawing.Point(165, 10)
        Me.TitleLabel.Name = StringTable.Resolve(-1070170037)
        Me.TitleLabel.Size = New System.Drawing.Size(210, 33)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = StringTable.Resolve(-1070176270)
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(635, 280)
        Me.Controls.Add(Me.MainPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject(StringTable.Resolve(-1070114564)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.Resolve(-1070325235)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.Resolve(-1070325188)
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ImagePanel.ResumeLayout(False)
        Me.ImagePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents VersionCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents DbBox As System.Windows.Forms.ComboBox
    Friend WithEvents ImagePanel As System.Windows.Forms.Panel
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label

End Class
