<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DeceasedLinkForm
    Inherits Digital.Forms.FrmGraphics

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
    Friend WithEvents Place As SearchControl
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeceasedLinkForm))
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.AddButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListView2 = New Digital.Controls.ListViewEx
        Me.Place = New SearchControl
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "^Rotation point"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(577, 434)
        Me.ExitButton.Visible = False
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(668, 434)
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Image = CType(resources.GetObject("RemoveButton.Image"), System.Drawing.Image)
        Me.RemoveButton.Location = New System.Drawing.Point(350, 215)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(45, 45)
        Me.RemoveButton.TabIndex = 15
        Me.ToolTips.SetToolTip(Me.RemoveButton, "^Remove Deceased record from the grave")
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 250)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(278, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "^was memorized at the following graves:"
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Image = CType(resources.GetObject("AddButton.Image"), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(405, 215)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(45, 45)
        Me.AddButton.TabIndex = 12
        Me.ToolTips.SetToolTip(Me.AddButton, "^Add Deceased record to the grave")
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "^Actual list of graves:"
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.[True]
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(12, 278)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(741, 125)
        Me.ListView2.TabIndex = 17
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'Place
        '
        Me.Place.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Place.Location = New System.Drawing.Point(12, 47)
        Me.Place.Name = "Place"
        Me.Place.Size = New System.Drawing.Size(741, 162)
        Me.Place.TabIndex = 18
        '
        'DeceasedLinkForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.Place)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm609"
        Me.Text = "Frm609"
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.AddButton, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.RemoveButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.ListView2, 0)
        Me.Controls.SetChildIndex(Me.Place, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
