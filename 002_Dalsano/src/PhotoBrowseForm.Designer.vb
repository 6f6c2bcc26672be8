<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PhotoBrowseForm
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
        Me.components = New System.ComponentModel.Container
        Me.Map = New Global.Dalsano.MapLayerPanel
        Me.Splitter = New System.Windows.Forms.SplitContainer
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.MapLabel = New System.Windows.Forms.Label
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.PhotoBox = New System.Windows.Forms.PictureBox
        Me.ImageLabel = New System.Windows.Forms.Label
        Me.PhotoListBox = New System.Windows.Forms.ListBox
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.ClearTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1 = New System.Windows.Forms.Button
        Me.Splitter.Panel1.SuspendLayout()
        Me.Splitter.Panel2.SuspendLayout()
        Me.Splitter.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhotoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = ""
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 1
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 4
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 2
        '
        'Map
        '
        Me.Map.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Map.SetEditBarVisible(False)
        Me.Map.Location = New System.Drawing.Point(0, 0)
        Me.Map.Name = ""
        Me.Map.Size = New System.Drawing.Size(760, 208)
        Me.Map.TabIndex = 0
        Me.Map.SetZoom(-1)
        '
        'Splitter
        '
        Me.Splitter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Splitter.Location = New System.Drawing.Point(0, 20)
        Me.Splitter.Name = ""
        Me.Splitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Splitter.Panel1
        '
        Me.Splitter.Panel1.Controls.Add(Me.Map)
        '
        'Splitter.Panel2
        '
        Me.Splitter.Panel2.Controls.Add(Me.RefreshButton)
        Me.Splitter.Panel2.Controls.Add(Me.MapLabel)
        Me.Splitter.Panel2.Controls.Add(Me.Grid)
        Me.Splitter.Panel2.Controls.Add(Me.PhotoBox)
        Me.Splitter.Panel2.Controls.Add(Me.ImageLabel)
        Me.Splitter.Panel2.Controls.Add(Me.PhotoListBox)
        Me.Splitter.Panel2.Controls.Add(Me.BrowseButton)
        Me.Splitter.Panel2.Controls.Add(Me.Label10)
        Me.Splitter.Size = New System.Drawing.Size(760, 392)
        Me.Splitter.SplitterDistance = 208
        Me.Splitter.SplitterWidth = 6
        Me.Splitter.TabIndex = 1
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = CType(Global.Dalsano.ImageResources.GetImage17(), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(112, 4)
        Me.RefreshButton.Name = ""
        Me.RefreshButton.Size = New System.Drawing.Size(26, 23)
        Me.RefreshButton.TabIndex = 10
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'MapLabel
        '
        Me.MapLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapLabel.AutoSize = True
        Me.MapLabel.ForeColor = System.Drawing.Color.IndianRed
        Me.MapLabel.Location = New System.Drawing.Point(493, 34)
        Me.MapLabel.Name = ""
        Me.MapLabel.Size = New System.Drawing.Size(62, 13)
        Me.MapLabel.TabIndex = 9
        Me.MapLabel.Text = ""
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(493, 61)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = ""
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(260, 107)
        Me.Grid.TabIndex = 8
        '
        'PhotoBox
        '
        Me.PhotoBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PhotoBox.Location = New System.Drawing.Point(144, 34)
        Me.PhotoBox.Name = ""
        Me.PhotoBox.Size = New System.Drawing.Size(343, 134)
        Me.PhotoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PhotoBox.TabIndex = 7
        Me.PhotoBox.TabStop = False
        '
        'ImageLabel
        '
        Me.ImageLabel.AutoSize = True
        Me.ImageLabel.ForeColor = System.Drawing.Color.Red
        Me.ImageLabel.Location = New System.Drawing.Point(141, 8)
        Me.ImageLabel.Name = ""
        Me.ImageLabel.Size = New System.Drawing.Size(36, 13)
        Me.ImageLabel.TabIndex = 6
        Me.ImageLabel.Text = ""
        '
        'PhotoListBox
        '
        Me.PhotoListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PhotoListBox.FormattingEnabled = True
        Me.PhotoListBox.Location = New System.Drawing.Point(10, 34)
        Me.PhotoListBox.Name = ""
        Me.PhotoListBox.Size = New System.Drawing.Size(128, 134)
        Me.PhotoListBox.Sorted = True
        Me.PhotoListBox.TabIndex = 5
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = CType(Global.Dalsano.ImageResources.GetImage02(), System.Drawing.Image)
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(10, 3)
        Me.BrowseButton.Name = ""
        Me.BrowseButton.Size = New System.Drawing.Size(96, 24)
        Me.BrowseButton.TabIndex = 4
        Me.BrowseButton.Text = ""
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(662, 9)
        Me.Label10.Name = ""
        Me.Label10.Size = New System.Drawing.Size(91, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = ""
        '
        'ClearTimer
        '
        Me.ClearTimer.Interval = 3000
        '
        'PopupMenu
        '
        Me.PopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMenuItem1, Me.PopupMenuItem2})
        Me.PopupMenu.Name = ""
        Me.PopupMenu.Size = New System.Drawing.Size(178, 48)
        '
        'PopupMenuItem1
        '
        Me.PopupMenuItem1.Name = ""
        Me.PopupMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.PopupMenuItem1.Tag = ""
        Me.PopupMenuItem1.Text = ""
        '
        'PopupMenuItem2
        '
        Me.PopupMenuItem2.Name = ""
        Me.PopupMenuItem2.Size = New System.Drawing.Size(177, 22)
        Me.PopupMenuItem2.Tag = ""
        Me.PopupMenuItem2.Text = ""
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(Global.Dalsano.ImageResources.GetImage40(), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(231, 434)
        Me.Button1.Name = ""
        Me.Button1.Size = New System.Drawing.Size(100, 24)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PhotoBrowseForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Splitter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = ""
        Me.PopupControl = Me.PopupMenu
        Me.Text = ""
        Me.Controls.SetChildIndex(Me.Splitter, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Splitter.Panel1.ResumeLayout(False)
        Me.Splitter.Panel2.ResumeLayout(False)
        Me.Splitter.Panel2.PerformLayout()
        Me.Splitter.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhotoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Map As Global.Dalsano.MapLayerPanel
    Friend WithEvents Splitter As System.Windows.Forms.SplitContainer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ClearTimer As System.Windows.Forms.Timer
    Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents PhotoBox As System.Windows.Forms.PictureBox
    Friend WithEvents ImageLabel As System.Windows.Forms.Label
    Friend WithEvents PhotoListBox As System.Windows.Forms.ListBox
    Friend WithEvents MapLabel As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
End Class
