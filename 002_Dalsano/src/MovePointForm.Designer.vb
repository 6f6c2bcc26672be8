<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MovePointForm
    Inherits Digital.Forms.FrmBase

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
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MovePointForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.Descr1 = New System.Windows.Forms.Label
        Me.MoveGroup = New System.Windows.Forms.GroupBox
        Me.RightButton = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.LeftButton = New System.Windows.Forms.Button
        Me.StepBox = New Digital.Controls.NumberBox
        Me.DownButton = New System.Windows.Forms.Button
        Me.UpButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.IdBox = New Digital.Controls.NumberBox
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.MoveGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Change.ico")
        Me.Images.Images.SetKeyName(1, "Edit.ico")
        Me.Images.Images.SetKeyName(2, "Help.ico")
        Me.Images.Images.SetKeyName(3, "Print.ico")
        Me.Images.Images.SetKeyName(4, "Print1.ico")
        Me.Images.Images.SetKeyName(5, "Video.ico")
        Me.Images.Images.SetKeyName(6, "VideoStart.ico")
        Me.Images.Images.SetKeyName(7, "close.ico")
        Me.Images.Images.SetKeyName(8, "exit.ico")
        Me.Images.Images.SetKeyName(9, "new.ico")
        Me.Images.Images.SetKeyName(10, "ok.ico")
        Me.Images.Images.SetKeyName(11, "search.ico")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Tabella Comuni"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroup)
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
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice:"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(412, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "DESCRIZIONE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Descrizione:"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.Descr1)
        Me.DetailsGroup.Controls.Add(Me.MoveGroup)
        Me.DetailsGroup.Controls.Add(Me.Label2)
        Me.DetailsGroup.Controls.Add(Me.IdBox)
        Me.DetailsGroup.Controls.Add(Me.Label1)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.DetailsGroup.Controls.Add(Me.Label3)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 3)
        Me.DetailsGroup.Name = "GroupBox1"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 338)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "Tabella Comuni"
        '
        'Descr1
        '
        Me.Descr1.BackColor = System.Drawing.Color.White
        Me.Descr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descr1.Location = New System.Drawing.Point(115, 94)
        Me.Descr1.Name = "Label4"
        Me.Descr1.Size = New System.Drawing.Size(412, 20)
        Me.Descr1.TabIndex = 5
        Me.Descr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Tips.SetToolTip(Me.Descr1, "Doppio click per copiare l'Id dell'oggetto da modificare")
        '
        'MoveGroup
        '
        Me.MoveGroup.Controls.Add(Me.RightButton)
        Me.MoveGroup.Controls.Add(Me.Label4)
        Me.MoveGroup.Controls.Add(Me.LeftButton)
        Me.MoveGroup.Controls.Add(Me.StepBox)
        Me.MoveGroup.Controls.Add(Me.DownButton)
        Me.MoveGroup.Controls.Add(Me.UpButton)
        Me.MoveGroup.Location = New System.Drawing.Point(222, 158)
        Me.MoveGroup.Name = "MoveBox"
        Me.MoveGroup.Size = New System.Drawing.Size(200, 100)
        Me.MoveGroup.TabIndex = 6
        Me.MoveGroup.TabStop = False
        Me.MoveGroup.Text = "Sposta oggetto:"
        '
        'RightButton
        '
        Me.RightButton.Image = ImageResources.GetImage19()
        Me.RightButton.Location = New System.Drawing.Point(140, 54)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(30, 23)
        Me.RightButton.TabIndex = 5
        Me.RightButton.Tag = "up"
        Me.RightButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 31)
        Me.Label4.Name = "Label2"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Distanza:"
        '
        'LeftButton
        '
        Me.LeftButton.Image = ImageResources.GetImage21()
        Me.LeftButton.Location = New System.Drawing.Point(104, 54)
        Me.LeftButton.Name = "DownButton"
        Me.LeftButton.Size = New System.Drawing.Size(30, 23)
        Me.LeftButton.TabIndex = 4
        Me.LeftButton.Tag = "sx"
        Me.LeftButton.UseVisualStyleBackColor = True
        '
        'StepBox
        '
        Me.StepBox.AllowNegative = False
        Me.StepBox.AutoIncrement = False
        Me.StepBox.DecimalLength = 1
        Me.StepBox.FormatThousand = False
        Me.StepBox.IntegerLength = 0
        Me.StepBox.Location = New System.Drawing.Point(128, 28)
        Me.StepBox.Multiline = True
        Me.StepBox.Name = "NumberBox1"
        Me.StepBox.NotNull = False
        Me.StepBox.Number = 0
        Me.StepBox.PrimaryKey = False
        Me.StepBox.SearchKey = False
        Me.StepBox.Size = New System.Drawing.Size(42, 20)
        Me.StepBox.TabIndex = 1
        Me.StepBox.Table = Nothing
        Me.StepBox.Tag = String.Empty
        Me.StepBox.Text = "50"
        Me.StepBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StepBox.Value = "50"
        '
        'DownButton
        '
        Me.DownButton.Image = ImageResources.GetImage20()
        Me.DownButton.Location = New System.Drawing.Point(32, 54)
        Me.DownButton.Name = "LeftButton"
        Me.DownButton.Size = New System.Drawing.Size(30, 23)
        Me.DownButton.TabIndex = 2
        Me.DownButton.Tag = "giu"
        Me.DownButton.UseVisualStyleBackColor = True
        '
        'UpButton
        '
        Me.UpButton.Image = ImageResources.GetImage22()
        Me.UpButton.Location = New System.Drawing.Point(68, 54)
        Me.UpButton.Name = "UpButton"
        Me.UpButton.Size = New System.Drawing.Size(30, 23)
        Me.UpButton.TabIndex = 3
        Me.UpButton.Tag = "dx"
        Me.UpButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 98)
        Me.Label2.Name = "Label5"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Id oggetto:"
        '
        'IdBox
        '
        Me.IdBox.AllowNegative = False
        Me.IdBox.AutoIncrement = False
        Me.IdBox.DecimalLength = 0
        Me.IdBox.FormatThousand = False
        Me.IdBox.IntegerLength = 0
        Me.IdBox.Location = New System.Drawing.Point(115, 25)
        Me.IdBox.Multiline = True
        Me.IdBox.Name = "NumberBox2"
        Me.IdBox.NotNull = True
        Me.IdBox.Number = 0
        Me.IdBox.PrimaryKey = True
        Me.IdBox.SearchKey = False
        Me.IdBox.Size = New System.Drawing.Size(65, 20)
        Me.IdBox.TabIndex = 1
        Me.IdBox.Table = Nothing
        Me.IdBox.Tag = "IDSTRADA"
        Me.IdBox.Text = "-1"
        Me.IdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdBox.Value = "-1"
        '
        'MovePointForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm121"
        Me.Text = "Tabella Comuni"
        Me.TipControl = Me.Tips
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.MoveGroup.ResumeLayout(False)
        Me.MoveGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents IdBox As Digital.Controls.NumberBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RightButton As System.Windows.Forms.Button
    Friend WithEvents UpButton As System.Windows.Forms.Button
    Friend WithEvents DownButton As System.Windows.Forms.Button
    Friend WithEvents LeftButton As System.Windows.Forms.Button
    Friend WithEvents StepBox As Digital.Controls.NumberBox
    Friend WithEvents MoveGroup As System.Windows.Forms.GroupBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Descr1 As System.Windows.Forms.Label
    Friend WithEvents Tips As System.Windows.Forms.ToolTip
End Class
