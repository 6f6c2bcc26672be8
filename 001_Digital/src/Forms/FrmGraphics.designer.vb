Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGraphics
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
        Me.GraphicLabel1 = New System.Windows.Forms.Label
        Me.GraphicLabel2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GraphicLabel1.BackColor = System.Drawing.Color.White
        Me.GraphicLabel1.ForeColor = System.Drawing.Color.Black
        Me.GraphicLabel1.Location = New System.Drawing.Point(0, 0)
        Me.GraphicLabel1.Name = "GraphicLabel1"
        Me.GraphicLabel1.Size = New System.Drawing.Size(765, 15)
        Me.GraphicLabel1.TabIndex = 9
        Me.GraphicLabel1.Text = "Gestione Audio"
        Me.GraphicLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GraphicLabel2.BackColor = System.Drawing.Color.White
        Me.GraphicLabel2.ForeColor = System.Drawing.Color.Black
        Me.GraphicLabel2.Location = New System.Drawing.Point(1, 405)
        Me.GraphicLabel2.Name = "GraphicLabel2"
        Me.GraphicLabel2.Size = New System.Drawing.Size(765, 15)
        Me.GraphicLabel2.TabIndex = 10
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmGraphics
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(767, 461)
        Me.Controls.Add(Me.GraphicLabel2)
        Me.Controls.Add(Me.GraphicLabel1)
        Me.Name = "FrmGraphics"
        Me.Text = "Gestione Audio"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents GraphicLabel1 As System.Windows.Forms.Label
    Protected WithEvents GraphicLabel2 As System.Windows.Forms.Label
End Class
End Namespace
