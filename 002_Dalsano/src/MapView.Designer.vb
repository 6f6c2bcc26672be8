<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MapView
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapView))
        Dim Map As SharpMap.Map = New SharpMap.Map()
        Dim Matrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
        Me.Tool = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ZoomBox = New System.Windows.Forms.ToolStripComboBox()
        Me.LayersMenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ElemItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TombItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Map = New SharpMap.Forms.MapImage()
        Me.Tool.SuspendLayout()
        CType(Me.Map, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tool
        '
        Me.Tool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ZoomBox, Me.LayersMenu})
        Me.Tool.Location = New System.Drawing.Point(0, 0)
        Me.Tool.Name = "Tool"
        Me.Tool.Size = New System.Drawing.Size(599, 25)
        Me.Tool.TabIndex = 0
        Me.Tool.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripLabel1.Text = "Zoom"
        '
        'ZoomBox
        '
        Me.ZoomBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZoomBox.Name = "ZoomBox"
        Me.ZoomBox.Size = New System.Drawing.Size(75, 25)
        '
        'LayersMenu
        '
        Me.LayersMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LayersMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElemItem, Me.TombItem, Me.ErrItem, Me.TextItem})
        Me.LayersMenu.Image = CType(resources.GetObject("LayersMenu.Image"), System.Drawing.Image)
        Me.LayersMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LayersMenu.Name = "LayersMenu"
        Me.LayersMenu.Size = New System.Drawing.Size(52, 22)
        Me.LayersMenu.Text = "Layers"
        '
        'ElemItem
        '
        Me.ElemItem.Checked = True
        Me.ElemItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ElemItem.Name = "ElemItem"
        Me.ElemItem.Size = New System.Drawing.Size(152, 22)
        Me.ElemItem.Text = "Elementi"
        '
        'TombItem
        '
        Me.TombItem.Checked = True
        Me.TombItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TombItem.Name = "TombItem"
        Me.TombItem.Size = New System.Drawing.Size(152, 22)
        Me.TombItem.Text = "Tombini"
        '
        'ErrItem
        '
        Me.ErrItem.Checked = True
        Me.ErrItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ErrItem.Name = "ErrItem"
        Me.ErrItem.Size = New System.Drawing.Size(152, 22)
        Me.ErrItem.Text = "Errori DXF"
        '
        'TextItem
        '
        Me.TextItem.Checked = True
        Me.TextItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TextItem.Name = "TextItem"
        Me.TextItem.Size = New System.Drawing.Size(152, 22)
        Me.TextItem.Text = "DXF Testi"
        '
        'Map
        '
        Me.Map.ActiveTool = SharpMap.Forms.MapImage.Tools.None
        Me.Map.BackColor = System.Drawing.Color.White
        Me.Map.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Map.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Map.Location = New System.Drawing.Point(0, 25)
        Map.BackColor = System.Drawing.Color.Transparent
        Map.Center = CType(resources.GetObject("Map.Center"), SharpMap.Geometries.Point)
        Map.Layers = CType(resources.GetObject("Map.Layers"), System.Collections.ObjectModel.Collection(Of SharpMap.Layers.ILayer))
        Map.MapTransform = Matrix
        Map.MaximumZoom = 1.7976931348623157E+308R
        Map.MinimumZoom = 0R
        Map.PixelAspectRatio = 1R
        Map.Size = New System.Drawing.Size(100, 50)
        Map.Zoom = 1R
        Me.Map.Map = Map
        Me.Map.Name = "Map"
        Me.Map.QueryLayerIndex = 0
        Me.Map.Size = New System.Drawing.Size(599, 392)
        Me.Map.TabIndex = 1
        Me.Map.TabStop = False
        '
        'ampia_map
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Map)
        Me.Controls.Add(Me.Tool)
        Me.Name = "ampia_map"
        Me.Size = New System.Drawing.Size(599, 417)
        Me.Tool.ResumeLayout(False)
        Me.Tool.PerformLayout()
        CType(Me.Map, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tool As System.Windows.Forms.ToolStrip
    Friend WithEvents ZoomBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Map As SharpMap.Forms.MapImage
    Friend WithEvents LayersMenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ElemItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TombItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextItem As System.Windows.Forms.ToolStripMenuItem

End Class
