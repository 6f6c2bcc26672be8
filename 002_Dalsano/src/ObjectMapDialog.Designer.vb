<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ObjectMapDialog
    Inherits Digital.Forms.FrmEmpty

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

    Friend WithEvents Map As Dalsano.MapLayerPanel

    'NOTA: la procedura che segue è richiesta da Progettazione Win Form
    'Può essere modificata in Progettazione Win Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dalsano.ObjectMapDialog))
        Me.Map = New Dalsano.MapLayerPanel
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 451)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 451)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 451)
        '
        'Map
        '
        Me.Map.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Map.Location = New System.Drawing.Point(0, 0)
        Me.Map.Name = "Map"
        Me.Map.Size = New System.Drawing.Size(765, 446)
        Me.Map.TabIndex = 9
        Me.Map.SetZoom(-1)
        '
        'ObjectMapDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 482)
        Me.Controls.Add(Me.Map)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.Name = "Dlg201"
        Me.Text = "Visualizza oggetti selezionati"
        Me.Controls.SetChildIndex(Me.Map, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.ResumeLayout(False)

    End Sub
End Class
