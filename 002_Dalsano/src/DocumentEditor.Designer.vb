<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.MyTextControl = New TXTextControl.TextControl
        Me.MyButtonBar = New TXTextControl.ButtonBar
        Me.MyHorizBar = New TXTextControl.RulerBar
        Me.MyStatusBar = New TXTextControl.StatusBar
        Me.MyVertBar = New TXTextControl.RulerBar
        Me.MyToolStrip = New System.Windows.Forms.ToolStrip
        Me.CutButton = New System.Windows.Forms.ToolStripButton
        Me.CopyButton = New System.Windows.Forms.ToolStripButton
        Me.PasteButton = New System.Windows.Forms.ToolStripButton
        Me.ImageButton = New System.Windows.Forms.ToolStripButton
        Me.TableButton = New System.Windows.Forms.ToolStripButton
        Me.MyToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyTextControl
        '
        Me.MyTextControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MyTextControl.ButtonBar = Me.MyButtonBar
        Me.MyTextControl.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MyTextControl.Location = New System.Drawing.Point(25, 53)
        Me.MyTextControl.Name = "MyTextControl"
        Me.MyTextControl.RulerBar = Me.MyHorizBar
        Me.MyTextControl.Size = New System.Drawing.Size(925, 423)
        Me.MyTextControl.StatusBar = Me.MyStatusBar
        Me.MyTextControl.TabIndex = 0
        Me.MyTextControl.VerticalRulerBar = Me.MyVertBar
        '
        'MyButtonBar
        '
        Me.MyButtonBar.BackColor = System.Drawing.SystemColors.Control
        Me.MyButtonBar.Location = New System.Drawing.Point(0, 0)
        Me.MyButtonBar.Name = "MyButtonBar"
        Me.MyButtonBar.Size = New System.Drawing.Size(800, 28)
        Me.MyButtonBar.TabIndex = 1
        Me.MyButtonBar.Text = "ButtonBar"
        '
        'MyHorizBar
        '
        Me.MyHorizBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyHorizBar.Location = New System.Drawing.Point(0, 28)
        Me.MyHorizBar.Name = "MyHorizBar"
        Me.MyHorizBar.Size = New System.Drawing.Size(950, 25)
        Me.MyHorizBar.TabIndex = 3
        Me.MyHorizBar.Text = "horizontalRulerBar1"
        '
        'MyStatusBar
        '
        Me.MyStatusBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyStatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.MyStatusBar.Location = New System.Drawing.Point(3, 478)
        Me.MyStatusBar.Name = "MyStatusBar"
        Me.MyStatusBar.Size = New System.Drawing.Size(947, 22)
        Me.MyStatusBar.TabIndex = 4
        '
        'MyVertBar
        '
        Me.MyVertBar.Alignment = TXTextControl.RulerBarAlignment.VerticalRightOrBottom
        Me.MyVertBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyVertBar.Location = New System.Drawing.Point(0, 51)
        Me.MyVertBar.Name = "MyVertBar"
        Me.MyVertBar.Size = New System.Drawing.Size(25, 423)
        Me.MyVertBar.TabIndex = 2
        Me.MyVertBar.Text = "verticalRulerBar2"
        '
        'MyToolStrip
        '
        Me.MyToolStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyToolStrip.AutoSize = False
        Me.MyToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MyToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutButton, Me.CopyButton, Me.PasteButton, Me.ImageButton, Me.TableButton})
        Me.MyToolStrip.Location = New System.Drawing.Point(799, 0)
        Me.MyToolStrip.Name = "MyToolStrip"
        Me.MyToolStrip.Size = New System.Drawing.Size(151, 28)
        Me.MyToolStrip.TabIndex = 5
        '
        'CutButton
        '
        Me.CutButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutButton.Image = ImageResources.GetImage10()
        Me.CutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutButton.Name = "CutButton"
        Me.CutButton.Size = New System.Drawing.Size(23, 25)
        Me.CutButton.Text = "cut"
        '
        'CopyButton
        '
        Me.CopyButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyButton.Image = ImageResources.GetImage08()
        Me.CopyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(23, 25)
        Me.CopyButton.Text = "copy"
        '
        'PasteButton
        '
        Me.PasteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteButton.Image = ImageResources.GetImage32()
        Me.PasteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteButton.Name = "PasteButton"
        Me.PasteButton.Size = New System.Drawing.Size(23, 25)
        Me.PasteButton.Text = "paste"
        '
        'ImageButton
        '
        Me.ImageButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImageButton.Image = ImageResources.GetImage34()
        Me.ImageButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImageButton.Name = "ImageButton"
        Me.ImageButton.Size = New System.Drawing.Size(23, 25)
        Me.ImageButton.Text = "Image"
        '
        'TableButton
        '
        Me.TableButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TableButton.Image = ImageResources.GetImage04()
        Me.TableButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TableButton.Name = "TableButton"
        Me.TableButton.Size = New System.Drawing.Size(23, 25)
        Me.TableButton.Text = "Table"
        '
        'ElementoTesto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MyToolStrip)
        Me.Controls.Add(Me.MyTextControl)
        Me.Controls.Add(Me.MyVertBar)
        Me.Controls.Add(Me.MyHorizBar)
        Me.Controls.Add(Me.MyButtonBar)
        Me.Controls.Add(Me.MyStatusBar)
        Me.Name = "ElementoTesto"
        Me.Size = New System.Drawing.Size(950, 500)
        Me.MyToolStrip.ResumeLayout(False)
        Me.MyToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyTextControl As TXTextControl.TextControl
    Friend WithEvents MyButtonBar As TXTextControl.ButtonBar
    Friend WithEvents MyHorizBar As TXTextControl.RulerBar
    Friend WithEvents MyStatusBar As TXTextControl.StatusBar
    Friend WithEvents MyVertBar As TXTextControl.RulerBar
    Friend WithEvents MyToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents CutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableButton As System.Windows.Forms.ToolStripButton

End Class
