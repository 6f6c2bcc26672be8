Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBase
    Inherits FrmTool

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBase))
        Me.GridPanel = New System.Windows.Forms.Panel
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.Worker = New System.ComponentModel.BackgroundWorker
        Me.GridPanel.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Form Base"
        '
        'GuideButton
        '
        Me.GuideButton.Tag = "102"
        '
        'GridPanel
        '
        Me.GridPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridPanel.Controls.Add(Me.Grid)
        Me.GridPanel.Location = New System.Drawing.Point(0, 50)
        Me.GridPanel.Name = "GridPanel"
        Me.GridPanel.Size = New System.Drawing.Size(767, 355)
        Me.GridPanel.TabIndex = 6
        Me.GridPanel.Visible = False
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(12, 13)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(743, 328)
        Me.Grid.TabIndex = 0
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "New.bmp")
        Me.Images.Images.SetKeyName(1, "Del.bmp")
        Me.Images.Images.SetKeyName(2, "Modify.bmp")
        Me.Images.Images.SetKeyName(3, "Find.bmp")
        Me.Images.Images.SetKeyName(4, "First.bmp")
        Me.Images.Images.SetKeyName(5, "Previous.bmp")
        Me.Images.Images.SetKeyName(6, "Last.bmp")
        Me.Images.Images.SetKeyName(7, "Next.bmp")
        Me.Images.Images.SetKeyName(8, "Print.bmp")
        Me.Images.Images.SetKeyName(9, "Preview.bmp")
        Me.Images.Images.SetKeyName(10, "Refresh.bmp")
        Me.Images.Images.SetKeyName(11, "Filter.bmp")
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        '
        'FrmBase
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(767, 461)
        Me.Controls.Add(Me.GridPanel)
        Me.Name = "FrmBase"
        Me.Text = "FrmBase"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.GridPanel.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents GridPanel As System.Windows.Forms.Panel
    Protected WithEvents Grid As System.Windows.Forms.DataGridView
    Protected WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
End Class
End Namespace
