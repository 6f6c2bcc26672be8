<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MapImportForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapImportForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PreviewButton = New System.Windows.Forms.Button()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LogView = New System.Windows.Forms.ListView()
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.Bar = New System.Windows.Forms.ProgressBar()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.Map = New MapView()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(888, 15)
        Me.GraphicLabel1.Text = "Smontaggio delle righe tra un'intesezione e l'altra"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(1, 444)
        Me.GraphicLabel2.Size = New System.Drawing.Size(888, 15)
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(793, 469)
        '
        'OkButton
        '
        Me.OkButton.Enabled = False
        Me.OkButton.Location = New System.Drawing.Point(703, 469)
        Me.OkButton.Text = "E&liminare"
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 469)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.PreviewButton)
        Me.GroupBox1.Controls.Add(Me.BrowseButton)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LogView)
        Me.GroupBox1.Controls.Add(Me.Bar)
        Me.GroupBox1.Controls.Add(Me.MsgLabel)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(868, 129)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(7, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(327, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Carta 310 - Dalla combo scegliere un layer, premere Ok per eliminare le curve"
        '
        'PreviewButton
        '
        Me.PreviewButton.Enabled = False
        Me.PreviewButton.Image = CType(ImageResources.GetImage27(), System.Drawing.Image)
        Me.PreviewButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PreviewButton.Location = New System.Drawing.Point(320, 17)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(110, 24)
        Me.PreviewButton.TabIndex = 3
        Me.PreviewButton.Text = "Anteprima"
        Me.PreviewButton.UseVisualStyleBackColor = True
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = CType(ImageResources.GetImage02(), System.Drawing.Image)
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(204, 17)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(110, 24)
        Me.BrowseButton.TabIndex = 2
        Me.BrowseButton.Text = "Apri File..."
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 45)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(420, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome File"
        '
        'LogView
        '
        Me.LogView.FullRowSelect = True
        Me.LogView.GridLines = True
        Me.LogView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LogView.Location = New System.Drawing.Point(436, 17)
        Me.LogView.MultiSelect = False
        Me.LogView.Name = "LogView"
        Me.LogView.Size = New System.Drawing.Size(300, 99)
        Me.LogView.SmallImageList = Me.Images
        Me.LogView.TabIndex = 15
        Me.LogView.UseCompatibleStateImageBehavior = False
        Me.LogView.View = System.Windows.Forms.View.Details
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "error")
        Me.Images.Images.SetKeyName(1, "comment")
        Me.Images.Images.SetKeyName(2, "warning")
        '
        'Bar
        '
        Me.Bar.Location = New System.Drawing.Point(742, 17)
        Me.Bar.Maximum = 0
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(110, 23)
        Me.Bar.TabIndex = 14
        Me.Bar.Visible = False
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.Location = New System.Drawing.Point(744, 48)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(44, 13)
        Me.MsgLabel.TabIndex = 4
        Me.MsgLabel.Text = "Pronti..."
        Me.MsgLabel.Visible = False
        '
        'Map
        '
        Me.Map.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Map.Enabled = False
        Me.Map.Location = New System.Drawing.Point(10, 153)
        Me.Map.Name = "Map"
        Me.Map.Size = New System.Drawing.Size(868, 280)
        Me.Map.TabIndex = 13
        '
        'MapImportForm
        '
        Me.ClientSize = New System.Drawing.Size(890, 500)
        Me.Controls.Add(Me.Map)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm215"
        Me.Text = "Crea Grafico"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.Map, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PreviewButton As System.Windows.Forms.Button
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Map As MapView
    Friend WithEvents Bar As System.Windows.Forms.ProgressBar
    Friend WithEvents LogView As System.Windows.Forms.ListView
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
