<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CemeteryMapForm
    Inherits Digital.Forms.FrmEmpty

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Map As MapLayerPanel
    Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuButton As System.Windows.Forms.Button
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents EditMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem6 As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CemeteryMapForm))
        Me.Map = New MapLayerPanel
        Me.PopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.PopupMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuButton = New System.Windows.Forms.Button
        Me.EditButton = New System.Windows.Forms.Button
        Me.EditMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMenu.SuspendLayout()
        Me.EditMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 1
        '
        'Map
        '
        Me.Map.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Map.SetEditBarVisible(False)
        Me.Map.Location = New System.Drawing.Point(0, 0)
        Me.Map.Name = "Map"
        Me.Map.Size = New System.Drawing.Size(765, 425)
        Me.Map.TabIndex = 0
        Me.Map.SetZoom(-1)
        '
        'PopupMenu
        '
        Me.PopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMenuItem1, Me.PopupMenuItem2, Me.PopupMenuItem3, Me.PopupMenuItem4, Me.PopupMenuItem5, Me.PopupSeparator, Me.PopupMenuItem6, Me.PopupMenuItem7, Me.PopupMenuItem8})
        Me.PopupMenu.Name = "PopupMenu"
        Me.PopupMenu.Size = New System.Drawing.Size(152, 186)
        '
        'PopupMenuItem1
        '
        Me.PopupMenuItem1.Image = CType(ImageResources.GetImage40(), System.Drawing.Image)
        Me.PopupMenuItem1.Name = "PopupMenuItem1"
        Me.PopupMenuItem1.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem1.Tag = "1"
        Me.PopupMenuItem1.Text = "Tombe/Loculi"
        '
        'PopupMenuItem2
        '
        Me.PopupMenuItem2.Image = CType(ImageResources.GetImage11(), System.Drawing.Image)
        Me.PopupMenuItem2.Name = "PopupMenuItem2"
        Me.PopupMenuItem2.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem2.Tag = "2"
        Me.PopupMenuItem2.Text = "Inumazione"
        '
        'PopupMenuItem3
        '
        Me.PopupMenuItem3.Image = CType(ImageResources.GetImage13(), System.Drawing.Image)
        Me.PopupMenuItem3.Name = "PopupMenuItem3"
        Me.PopupMenuItem3.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem3.Tag = "3"
        Me.PopupMenuItem3.Text = "Defunti"
        '
        'PopupMenuItem4
        '
        Me.PopupMenuItem4.Image = CType(ImageResources.GetImage33(), System.Drawing.Image)
        Me.PopupMenuItem4.Name = "PopupMenuItem4"
        Me.PopupMenuItem4.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem4.Tag = "4"
        Me.PopupMenuItem4.Text = "Ministri Sepoltura"
        '
        'PopupMenuItem5
        '
        Me.PopupMenuItem5.Image = CType(ImageResources.GetImage47(), System.Drawing.Image)
        Me.PopupMenuItem5.Name = "PopupMenuItem5"
        Me.PopupMenuItem5.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem5.Tag = "5"
        Me.PopupMenuItem5.Text = "Concessioni"
        '
        'PopupSeparator
        '
        Me.PopupSeparator.Name = "PopupSeparator"
        Me.PopupSeparator.Size = New System.Drawing.Size(148, 6)
        '
        'PopupMenuItem6
        '
        Me.PopupMenuItem6.Image = CType(ImageResources.GetImage39(), System.Drawing.Image)
        Me.PopupMenuItem6.Name = "PopupMenuItem6"
        Me.PopupMenuItem6.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem6.Tag = "6"
        Me.PopupMenuItem6.Text = "Salva Immagine"
        '
        'PopupMenuItem7
        '
        Me.PopupMenuItem7.Image = CType(ImageResources.GetImage43(), System.Drawing.Image)
        Me.PopupMenuItem7.Name = "PopupMenuItem7"
        Me.PopupMenuItem7.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem7.Tag = "7"
        Me.PopupMenuItem7.Text = "Salva Database"
        '
        'PopupMenuItem8
        '
        Me.PopupMenuItem8.Image = CType(ImageResources.GetImage27(), System.Drawing.Image)
        Me.PopupMenuItem8.Name = "PopupMenuItem8"
        Me.PopupMenuItem8.Size = New System.Drawing.Size(151, 22)
        Me.PopupMenuItem8.Tag = "8"
        Me.PopupMenuItem8.Text = "Stampa"
        '
        'MenuButton
        '
        Me.MenuButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MenuButton.Image = CType(ImageResources.GetImage28(), System.Drawing.Image)
        Me.MenuButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MenuButton.Location = New System.Drawing.Point(101, 431)
        Me.MenuButton.Name = "MenuButton"
        Me.MenuButton.Size = New System.Drawing.Size(85, 24)
        Me.MenuButton.TabIndex = 11
        Me.MenuButton.Text = "Menù"
        Me.MenuButton.UseVisualStyleBackColor = True
        '
        'EditButton
        '
        Me.EditButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Image = CType(ImageResources.GetImage14(), System.Drawing.Image)
        Me.EditButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EditButton.Location = New System.Drawing.Point(330, 430)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(85, 24)
        Me.EditButton.TabIndex = 12
        Me.EditButton.Text = "Modifica"
        Me.EditButton.UseVisualStyleBackColor = True
        Me.EditButton.Visible = False
        '
        'EditMenu
        '
        Me.EditMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditMenuItem1, Me.EditMenuItem2, Me.EditMenuItem3, Me.EditMenuItem4, Me.EditMenuItem5, Me.EditMenuItem6, Me.EditMenuItem7})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(162, 158)
        '
        'EditMenuItem1
        '
        Me.EditMenuItem1.Image = CType(ImageResources.GetImage08(), System.Drawing.Image)
        Me.EditMenuItem1.Name = "EditMenuItem1"
        Me.EditMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem1.Tag = "1"
        Me.EditMenuItem1.Text = "Tombe/Loculi"
        '
        'EditMenuItem2
        '
        Me.EditMenuItem2.Image = CType(ImageResources.GetImage32(), System.Drawing.Image)
        Me.EditMenuItem2.Name = "EditMenuItem2"
        Me.EditMenuItem2.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem2.Tag = "2"
        Me.EditMenuItem2.Text = "Inumazione"
        '
        'EditMenuItem3
        '
        Me.EditMenuItem3.Image = CType(ImageResources.GetImage12(), System.Drawing.Image)
        Me.EditMenuItem3.Name = "EditMenuItem3"
        Me.EditMenuItem3.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem3.Tag = "3"
        Me.EditMenuItem3.Text = "Defunti Inseriti"
        '
        'EditMenuItem4
        '
        Me.EditMenuItem4.Image = CType(ImageResources.GetImage37(), System.Drawing.Image)
        Me.EditMenuItem4.Name = "EditMenuItem4"
        Me.EditMenuItem4.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem4.Tag = "4"
        Me.EditMenuItem4.Text = "Ministri Officianti"
        '
        'EditMenuItem5
        '
        Me.EditMenuItem5.Image = CType(ImageResources.GetImage40(), System.Drawing.Image)
        Me.EditMenuItem5.Name = "EditMenuItem5"
        Me.EditMenuItem5.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem5.Tag = "5"
        Me.EditMenuItem5.Text = "Concessioni"
        '
        'EditMenuItem6
        '
        Me.EditMenuItem6.Image = CType(ImageResources.GetImage38(), System.Drawing.Image)
        Me.EditMenuItem6.Name = "EditMenuItem6"
        Me.EditMenuItem6.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem6.Tag = "6"
        Me.EditMenuItem6.Text = "Interventi"
        '
        'EditMenuItem7
        '
        Me.EditMenuItem7.Image = CType(ImageResources.GetImage39(), System.Drawing.Image)
        Me.EditMenuItem7.Name = "EditMenuItem7"
        Me.EditMenuItem7.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem7.Tag = "7"
        Me.EditMenuItem7.Text = "Rifiuti"
        Me.EditMenuItem7.Visible = False
        '
        'CemeteryMapForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.MenuButton)
        Me.Controls.Add(Me.Map)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm824"
        Me.PopupControl = Me.PopupMenu
        Me.Text = "Mappa del Cimitero"
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.Map, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.MenuButton, 0)
        Me.Controls.SetChildIndex(Me.EditButton, 0)
        Me.PopupMenu.ResumeLayout(False)
        Me.EditMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
