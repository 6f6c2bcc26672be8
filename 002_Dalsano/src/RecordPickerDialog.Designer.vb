<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordPickerDialog
    Inherits Digital.Forms.FrmGraphics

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
    Friend WithEvents Splitter As System.Windows.Forms.SplitContainer
    Friend WithEvents Place As SearchControl

    'NOTA: la procedura che segue è richiesta da Progettazione Win Form
    'Può essere modificata in Progettazione Win Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dalsano.RecordPickerDialog))
        Me.Map = New Dalsano.MapLayerPanel
        Me.Splitter = New System.Windows.Forms.SplitContainer
        Me.Place = New SearchControl
        Me.Splitter.Panel1.SuspendLayout()
        Me.Splitter.Panel2.SuspendLayout()
        Me.Splitter.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Piano di Lottizzazione e Sviluppo"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.ForeColor = System.Drawing.Color.Teal
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.Text = "&Chiudi"
        '
        'Map
        '
        Me.Map.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Map.SetEditBarVisible(False)
        Me.Map.Location = New System.Drawing.Point(0, 0)
        Me.Map.Name = "Map"
        Me.Map.Size = New System.Drawing.Size(755, 209)
        Me.Map.TabIndex = 28
        Me.Map.SetZoom(7)
        '
        'Splitter
        '
        Me.Splitter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Splitter.Location = New System.Drawing.Point(5, 25)
        Me.Splitter.Name = "Splitter"
        Me.Splitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Splitter.Panel1
        '
        Me.Splitter.Panel1.Controls.Add(Me.Place)
        '
        'Splitter.Panel2
        '
        Me.Splitter.Panel2.Controls.Add(Me.Map)
        Me.Splitter.Size = New System.Drawing.Size(755, 380)
        Me.Splitter.SplitterDistance = 167
        Me.Splitter.TabIndex = 30
        '
        'Place
        '
        Me.Place.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Place.Location = New System.Drawing.Point(0, 0)
        Me.Place.Name = "Place"
        Me.Place.Size = New System.Drawing.Size(755, 167)
        Me.Place.TabIndex = 0
        '
        'RecordPickerDialog
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.Splitter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg301"
        Me.Text = "Visualizza Piano"
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.Splitter, 0)
        Me.Splitter.Panel1.ResumeLayout(False)
        Me.Splitter.Panel2.ResumeLayout(False)
        Me.Splitter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
