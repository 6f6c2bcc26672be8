<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MapLayerPanel
    Inherits System.Windows.Forms.UserControl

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

    'Windows Form designer supporting code
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapLayerPanel))
        Dim Map1 As SharpMap.Map = New SharpMap.Map
        Dim Matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Tool = New System.Windows.Forms.ToolStrip
        Me.LeftButton2 = New System.Windows.Forms.ToolStripButton
        Me.LeftButton = New System.Windows.Forms.ToolStripButton
        Me.RightButton = New System.Windows.Forms.ToolStripButton
        Me.RightButton2 = New System.Windows.Forms.ToolStripButton
        Me.UpButton2 = New System.Windows.Forms.ToolStripButton
        Me.UpButton = New System.Windows.Forms.ToolStripButton
        Me.DownButton = New System.Windows.Forms.ToolStripButton
        Me.DownButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.EditButton = New System.Windows.Forms.ToolStripButton
        Me.EditLeftButton = New System.Windows.Forms.ToolStripButton
        Me.EditRightButton = New System.Windows.Forms.ToolStripButton
        Me.EditUpButton = New System.Windows.Forms.ToolStripButton
        Me.EditDownButton = New System.Windows.Forms.ToolStripButton
        Me.EditBox = New System.Windows.Forms.ToolStripComboBox
        Me.RestoreButton = New System.Windows.Forms.ToolStripButton
        Me.ZoomBox = New System.Windows.Forms.ToolStripComboBox
        Me.Msg = New System.Windows.Forms.ToolStripLabel
        Me.PosLabel = New System.Windows.Forms.ToolStripLabel
        Me.LayerSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.LayerLabel = New System.Windows.Forms.ToolStripLabel
        Me.LayerBox = New System.Windows.Forms.ToolStripComboBox
        Me.LeftPanel = New System.Windows.Forms.Panel
        Me.ListInfo = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.SplitterHoriz = New System.Windows.Forms.Splitter
        Me.Tree = New System.Windows.Forms.TreeView
        Me.SplitterVert = New System.Windows.Forms.Splitter
        Me.Map = New SharpMap.Forms.MapImage
        Me.Tool.SuspendLayout()
        Me.LeftPanel.SuspendLayout()
        CType(Me.Map, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = StringTable.Resolve(-1070166784)
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = StringTable.Resolve(-1070166742)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Tool
        '
        Me.Tool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftButton2, Me.LeftButton, Me.RightButton, Me.RightButton2, Me.ToolStripSeparator1, Me.UpButton2, Me.UpButton, Me.DownButton, Me.DownButton2, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator4, Me.EditButton, Me.EditLeftButton, Me.EditRightButton, Me.EditUpButton, Me.EditDownButton, Me.EditBox, Me.RestoreButton, Me.ZoomBox, Me.ToolStripSeparator3, Me.Msg, Me.PosLabel, Me.LayerSeparator, Me.LayerLabel, Me.LayerBox})
        Me.Tool.Location = New System.Drawing.Point(0, 0)
        Me.Tool.Name = StringTable.Resolve(-1070166700)
        Me.Tool.Size = New System.Drawing.Size(900, 25)
        Me.Tool.TabIndex = 0
        Me.Tool.Text = StringTable.Resolve(-1070166705)
        '
        'LeftButton2
        '
        Me.LeftButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LeftButton2.Image = CType(resources.GetObject(StringTable.Resolve(-1070166672)), System.Drawing.Image)
        Me.LeftButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LeftButton2.Name = StringTable.Resolve(-1070166632)
        Me.LeftButton2.Size = New System.Drawing.Size(23, 22)
        Me.LeftButton2.Text = StringTable.Resolve(-1070166646)
        Me.LeftButton2.ToolTipText = StringTable.Resolve(-1070166646)
        '
        'LeftButton
        '
        Me.LeftButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LeftButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070166608)), System.Drawing.Image)
        Me.LeftButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LeftButton.Name = StringTable.Resolve(-1070166617)
        Me.LeftButton.Size = New System.Drawing.Size(23, 22)
        Me.LeftButton.Text = StringTable.Resolve(-1070166584)
        Me.LeftButton.ToolTipText = StringTable.Resolve(-1070166584)
        '
        'RightButton
        '
        Me.RightButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RightButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070166585)), System.Drawing.Image)
        Me.RightButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RightButton.Name = StringTable.Resolve(-1070166545)
        Me.RightButton.Size = New System.Drawing.Size(23, 22)
        Me.RightButton.Text = StringTable.Resolve(-1070167023)
        Me.RightButton.ToolTipText = StringTable.Resolve(-1070167023)
        '
        'RightButton2
        '
        Me.RightButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RightButton2.Image = CType(resources.GetObject(StringTable.Resolve(-1070167026)), System.Drawing.Image)
        Me.RightButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RightButton2.Name = StringTable.Resolve(-1070166985)
        Me.RightButton2.Size = New System.Drawing.Size(23, 22)
        Me.RightButton2.Text = StringTable.Resolve(-1070166950)
        Me.RightButton2.ToolTipText = StringTable.Resolve(-1070166950)
        '
        'UpButton2
        '
        Me.UpButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UpButton2.Image = CType(resources.GetObject(StringTable.Resolve(-1070166962)), System.Drawing.Image)
        Me.UpButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UpButton2.Name = StringTable.Resolve(-1070166924)
        Me.UpButton2.Size = New System.Drawing.Size(23, 22)
        Me.UpButton2.Text = StringTable.Resolve(-1070166940)
        Me.UpButton2.ToolTipText = StringTable.Resolve(-1070166940)
        '
        'UpButton
        '
        Me.UpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UpButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070166892)), System.Drawing.Image)
        Me.UpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UpButton.Name = StringTable.Resolve(-1070166855)
        Me.UpButton.Size = New System.Drawing.Size(23, 22)
        Me.UpButton.Text = StringTable.Resolve(-1070166872)
        Me.UpButton.ToolTipText = StringTable.Resolve(-1070166872)
        '
        'DownButton
        '
        Me.DownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DownButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070166879)), System.Drawing.Image)
        Me.DownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DownButton.Name = StringTable.Resolve(-1070166840)
        Me.DownButton.Size = New System.Drawing.Size(23, 22)
        Me.DownButton.Text = StringTable.Resolve(-1070166791)
        Me.DownButton.ToolTipText = StringTable.Resolve(-1070166791)
        '
        'DownButton2
        '
        Me.DownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DownButton2.Image = CType(resources.GetObject(StringTable.Resolve(-1070166797)), System.Drawing.Image)
        Me.DownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DownButton2.Name = StringTable.Resolve(-1070166245)
        Me.DownButton2.Size = New System.Drawing.Size(23, 22)
        Me.DownButton2.Text = StringTable.Resolve(-1070166259)
        Me.DownButton2.ToolTipText = StringTable.Resolve(-1070166259)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = StringTable.Resolve(-1070166210)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject(StringTable.Resolve(-1070166184)), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = StringTable.Resolve(-1070166203)
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = StringTable.Resolve(-1070166164)
        Me.ToolStripButton5.ToolTipText = StringTable.Resolve(-1070166164)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject(StringTable.Resolve(-1070166119)), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = StringTable.Resolve(-1070166138)
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = StringTable.Resolve(-1070166099)
        Me.ToolStripButton6.ToolTipText = StringTable.Resolve(-1070166099)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject(StringTable.Resolve(-1070166054)), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = StringTable.Resolve(-1070166073)
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = StringTable.Resolve(-1070166034)
        Me.ToolStripButton7.ToolTipText = StringTable.Resolve(-1070166034)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = StringTable.Resolve(-1070166506)
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'EditButton
        '
        Me.EditButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditButton.Image = CType(ImageResources.GetImage14(), System.Drawing.Image)
        Me.EditButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditButton.Name = StringTable.Resolve(-1070166480)
        Me.EditButton.Size = New System.Drawing.Size(23, 22)
        Me.EditButton.Text = StringTable.Resolve(-1070166495)
        Me.EditButton.Visible = False
        '
        'EditLeftButton
        '
        Me.EditLeftButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditLeftButton.Image = CType(ImageResources.GetImage21(), System.Drawing.Image)
        Me.EditLeftButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditLeftButton.Name = StringTable.Resolve(-1070166452)
        Me.EditLeftButton.Size = New System.Drawing.Size(23, 22)
        Me.EditLeftButton.Tag = StringTable.Resolve(-1070166415)
        Me.EditLeftButton.Text = StringTable.Resolve(-1070166584)
        Me.EditLeftButton.ToolTipText = StringTable.Resolve(-1070166584)
        Me.EditLeftButton.Visible = False
        '
        'EditRightButton
        '
        Me.EditRightButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditRightButton.Image = CType(ImageResources.GetImage19(), System.Drawing.Image)
        Me.EditRightButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditRightButton.Name = StringTable.Resolve(-1070166422)
        Me.EditRightButton.Size = New System.Drawing.Size(23, 22)
        Me.EditRightButton.Tag = StringTable.Resolve(-1070166384)
        Me.EditRightButton.Text = StringTable.Resolve(-1070167023)
        Me.EditRightButton.ToolTipText = StringTable.Resolve(-1070167023)
        Me.EditRightButton.Visible = False
        '
        'EditUpButton
        '
        Me.EditUpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditUpButton.Image = CType(ImageResources.GetImage22(), System.Drawing.Image)
        Me.EditUpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditUpButton.Name = StringTable.Resolve(-1070166392)
        Me.EditUpButton.Size = New System.Drawing.Size(23, 22)
        Me.EditUpButton.Tag = StringTable.Resolve(-1070166341)
        Me.EditUpButton.Text = StringTable.Resolve(-1070166872)
        Me.EditUpButton.ToolTipText = StringTable.Resolve(-1070166872)
        Me.EditUpButton.Visible = False
        '
        'EditDownButton
        '
        Me.EditDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditDownButton.Image = CType(ImageResources.GetImage20(), System.Drawing.Image)
        Me.EditDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditDownButton.Name = StringTable.Resolve(-1070166349)
        Me.EditDownButton.Size = New System.Drawing.Size(23, 22)
        Me.EditDownButton.Tag = StringTable.Resolve(-1070166312)
        Me.EditDownButton.Text = StringTable.Resolve(-1070166791)
        Me.EditDownButton.ToolTipText = StringTable.Resolve(-1070166791)
        Me.EditDownButton.Visible = False
        '
        'EditBox
        '
        Me.EditBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EditBox.Items.AddRange(New Object() {StringTable.Resolve(-1070166319), StringTable.Resolve(-1070166324), StringTable.Resolve(-1070166329), StringTable.Resolve(-1070166287), StringTable.Resolve(-1070166293), StringTable.Resolve(-1070166299), StringTable.Resolve(-1070167777), StringTable.Resolve(-1070178132), StringTable.Resolve(-1070178140), StringTable.Resolve(-1070178100), StringTable.Resolve(-1070167799)})
        Me.EditBox.Name = StringTable.Resolve(-1070167806)
        Me.EditBox.Size = New System.Drawing.Size(75, 25)
        Me.EditBox.ToolTipText = StringTable.Resolve(-1070167760)
        Me.EditBox.Visible = False
        '
        'RestoreButton
        '
        Me.RestoreButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RestoreButton.Image = CType(ImageResources.GetImage37(), System.Drawing.Image)
        Me.RestoreButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RestoreButton.Name = StringTable.Resolve(-1070167717)
        Me.RestoreButton.Size = New System.Drawing.Size(23, 22)
        Me.RestoreButton.Text = StringTable.Resolve(-1070167729)
        Me.RestoreButton.ToolTipText = StringTable.Resolve(-1070167729)
        Me.RestoreButton.Visible = False
        '
        'ZoomBox
        '
        Me.ZoomBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZoomBox.Name = StringTable.Resolve(-1070167700)
        Me.ZoomBox.Size = New System.Drawing.Size(75, 25)
        Me.ZoomBox.ToolTipText = StringTable.Resolve(-1070167654)
        '
        'Msg
        '
        Me.Msg.Name = StringTable.Resolve(-1070167668)
        Me.Msg.Size = New System.Drawing.Size(33, 22)
        Me.Msg.Text = StringTable.Resolve(-1070167674)
        '
        'PosLabel
        '
        Me.PosLabel.Name = StringTable.Resolve(-1070167631)
        Me.PosLabel.Size = New System.Drawing.Size(24, 22)
        Me.PosLabel.Text = StringTable.Resolve(-1070167648)
        '
        'LayerSeparator
        '
        Me.LayerSeparator.Name = StringTable.Resolve(-1070167590)
        Me.LayerSeparator.Size = New System.Drawing.Size(6, 25)
        Me.LayerSeparator.Visible = False
        '
        'LayerLabel
        '
        Me.LayerLabel.Name = StringTable.Resolve(-1070167601)
        Me.LayerLabel.Size = New System.Drawing.Size(87, 22)
        Me.LayerLabel.Text = StringTable.Resolve(-1070167568)
        Me.LayerLabel.Visible = False
        '
        'LayerBox
        '
        Me.LayerBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LayerBox.Name = StringTable.Resolve(-1070168040)
        Me.LayerBox.Size = New System.Drawing.Size(121, 25)
        Me.LayerBox.Visible = False
        '
        'LeftPanel
        '
        Me.LeftPanel.Controls.Add(Me.ListInfo)
        Me.LeftPanel.Controls.Add(Me.SplitterHoriz)
        Me.LeftPanel.Controls.Add(Me.Tree)
        Me.LeftPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftPanel.Location = New System.Drawing.Point(0, 25)
        Me.LeftPanel.Name = StringTable.Resolve(-1070168041)
        Me.LeftPanel.Size = New System.Drawing.Size(160, 522)
        Me.LeftPanel.TabIndex = 18
        '
        'ListInfo
        '
        Me.ListInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListInfo.FullRowSelect = True
        Me.ListInfo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListInfo.Location = New System.Drawing.Point(0, 232)
        Me.ListInfo.Name = StringTable.Resolve(-1070168057)
        Me.ListInfo.Size = New System.Drawing.Size(160, 290)
        Me.ListInfo.TabIndex = 16
        Me.ListInfo.UseCompatibleStateImageBehavior = False
        Me.ListInfo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = StringTable.Resolve(-1070168010)
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = StringTable.Resolve(-1070167976)
        Me.ColumnHeader2.Width = 47
        '
        'SplitterHoriz
        '
        Me.SplitterHoriz.BackColor = System.Drawing.Color.Silver
        Me.SplitterHoriz.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterHoriz.Location = New System.Drawing.Point(0, 227)
        Me.SplitterHoriz.Name = StringTable.Resolve(-1070167979)
        Me.SplitterHoriz.Size = New System.Drawing.Size(160, 5)
        Me.SplitterHoriz.TabIndex = 2
        Me.SplitterHoriz.TabStop = False
        '
        'Tree
        '
        Me.Tree.CheckBoxes = True
        Me.Tree.Dock = System.Windows.Forms.DockStyle.Top
        Me.Tree.Location = New System.Drawing.Point(0, 0)
        Me.Tree.Name = StringTable.Resolve(-1070167943)
        Me.Tree.ShowLines = False
        Me.Tree.ShowRootLines = False
        Me.Tree.Size = New System.Drawing.Size(160, 227)
        Me.Tree.TabIndex = 20
        '
        'SplitterVert
        '
        Me.SplitterVert.BackColor = System.Drawing.Color.Silver
        Me.SplitterVert.Location = New System.Drawing.Point(160, 25)
        Me.SplitterVert.Name = StringTable.Resolve(-1070167948)
        Me.SplitterVert.Size = New System.Drawing.Size(5, 522)
        Me.SplitterVert.TabIndex = 19
        Me.SplitterVert.TabStop = False
        '
        'Map
        '
        Me.Map.ActiveTool = SharpMap.Forms.MapImage.Tools.None
        Me.Map.BackColor = System.Drawing.Color.White
        Me.Map.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Map.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Map.Location = New System.Drawing.Point(0, 25)
        Map1.BackColor = System.Drawing.Color.Transparent
        Map1.Center = CType(resources.GetObject(StringTable.Resolve(-1070167961)), SharpMap.Geometries.Point)
        Map1.Layers = CType(resources.GetObject(StringTable.Resolve(-1070167927)), System.Collections.ObjectModel.Collection(Of SharpMap.Layers.ILayer))
        Map1.MapTransform = Matrix1
        Map1.MaximumZoom = Double.MaxValue
        Map1.MinimumZoom = 0
        Map1.PixelAspectRatio = 1
        Map1.Size = New System.Drawing.Size(100, 50)
        Map1.Zoom = 1
        Me.Map.Map = Map1
        Me.Map.Name = StringTable.Resolve(-1070167877)
        Me.Map.QueryLayerIndex = 0
        Me.Map.Size = New System.Drawing.Size(900, 522)
        Me.Map.TabIndex = 17
        Me.Map.TabStop = False
        '
        'MapLayerPanel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitterVert)
        Me.Controls.Add(Me.LeftPanel)
        Me.Controls.Add(Me.Map)
        Me.Controls.Add(Me.Tool)
        Me.Name = StringTable.Resolve(-1070167883)
        Me.Size = New System.Drawing.Size(900, 547)
        Me.Tool.ResumeLayout(False)
        Me.Tool.PerformLayout()
        Me.LeftPanel.ResumeLayout(False)
        CType(Me.Map, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RightButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RightButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tool As System.Windows.Forms.ToolStrip
    Friend WithEvents LeftButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LeftButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UpButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents UpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DownButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DownButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Msg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ZoomBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Map As SharpMap.Forms.MapImage
    Friend WithEvents PosLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents SplitterHoriz As System.Windows.Forms.Splitter
    Friend WithEvents ListInfo As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitterVert As System.Windows.Forms.Splitter
    Friend WithEvents EditButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditLeftButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditRightButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditUpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditDownButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents RestoreButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tree As System.Windows.Forms.TreeView
    Friend WithEvents LayerBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents LayerSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LayerLabel As System.Windows.Forms.ToolStripLabel
End Class
