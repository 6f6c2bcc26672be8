<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerForm))
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ListView1 = New Digital.Controls.ListViewEx
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ListView2 = New Digital.Controls.ListViewEx
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.MasterCtrl = New MasterControl
        Me.MainPanel.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(767, 444)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "")
        Me.Images.Images.SetKeyName(1, "")
        Me.Images.Images.SetKeyName(2, "")
        Me.Images.Images.SetKeyName(3, "")
        Me.Images.Images.SetKeyName(4, "")
        Me.Images.Images.SetKeyName(5, "")
        Me.Images.Images.SetKeyName(6, "")
        Me.Images.Images.SetKeyName(7, "")
        Me.Images.Images.SetKeyName(8, "")
        Me.Images.Images.SetKeyName(9, "")
        Me.Images.Images.SetKeyName(10, "")
        Me.Images.Images.SetKeyName(11, "")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Chiusura"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 499)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MasterCtrl)
        Me.MainPanel.Controls.Add(Me.Tab)
        Me.MainPanel.Size = New System.Drawing.Size(767, 444)
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 519)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 519)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 519)
        '
        'Tab
        '
        Me.Tab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.ImageList = Me.TabImages
        Me.Tab.Location = New System.Drawing.Point(12, 209)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(743, 190)
        Me.Tab.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(735, 160)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Materiali"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Fields
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 6)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(723, 148)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListView2)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(735, 160)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Analisi Materiali"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Fields
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(6, 6)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(723, 148)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject("TabImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, "chart_pie.png")
        Me.TabImages.Images.SetKeyName(1, "book.png")
        Me.TabImages.Images.SetKeyName(2, "material.png")
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(ImageResources.GetImage43(), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(260, 519)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 24)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Stampa scheda"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(ImageResources.GetImage42(), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(391, 519)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 24)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Analisi Materiali"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MasterCtrl
        '
        Me.MasterCtrl.Location = New System.Drawing.Point(10, 3)
        Me.MasterCtrl.Name = "MasterCtrl"
        Me.MasterCtrl.Size = New System.Drawing.Size(750, 200)
        Me.MasterCtrl.TabIndex = 0
        '
        'CustomerForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 550)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm401"
        Me.Text = "Chiusura"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.Button2, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MasterCtrl As MasterControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
End Class
