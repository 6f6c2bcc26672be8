Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTool
    Inherits FrmEmpty

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tool = New System.Windows.Forms.ToolStrip
        Me.GraphicLabel1 = New System.Windows.Forms.Label
        Me.GraphicLabel2 = New System.Windows.Forms.Label
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Tool
        '
        Me.Tool.Location = New System.Drawing.Point(0, 0)
        Me.Tool.Name = "ToolBar"
        Me.Tool.Size = New System.Drawing.Size(767, 25)
        Me.Tool.TabIndex = 0
        Me.Tool.Text = "ToolStrip1"
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GraphicLabel1.BackColor = System.Drawing.Color.White
        Me.GraphicLabel1.Location = New System.Drawing.Point(0, 30)
        Me.GraphicLabel1.Name = "GraphicLabel1"
        Me.GraphicLabel1.Size = New System.Drawing.Size(767, 15)
        Me.GraphicLabel1.TabIndex = 1
        Me.GraphicLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GraphicLabel2.BackColor = System.Drawing.Color.White
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 410)
        Me.GraphicLabel2.Name = "GraphicLabel2"
        Me.GraphicLabel2.Size = New System.Drawing.Size(767, 15)
        Me.GraphicLabel2.TabIndex = 3
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.Location = New System.Drawing.Point(0, 50)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(767, 355)
        Me.MainPanel.TabIndex = 6
        '
        'FrmTool
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(767, 461)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.GraphicLabel1)
        Me.Controls.Add(Me.Tool)
        Me.Controls.Add(Me.GraphicLabel2)
        Me.KeyPreview = True
        Me.Name = "FrmTool"
        Me.Text = "FrmTool"
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.Tool, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents Tool As System.Windows.Forms.ToolStrip
    Protected WithEvents GraphicLabel1 As System.Windows.Forms.Label
    Protected WithEvents GraphicLabel2 As System.Windows.Forms.Label
    Protected WithEvents MainPanel As System.Windows.Forms.Panel

End Class
End Namespace
