Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmpty
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEmpty))
        Me.ExitButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.GuideButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.Image = CType(resources.GetObject("ExitButton.Image"), System.Drawing.Image)
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.Location = New System.Drawing.Point(670, 430)
        Me.ExitButton.Name = "bCancel"
        Me.ExitButton.Size = New System.Drawing.Size(85, 24)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.Tag = "101"
        Me.ExitButton.Text = "Esci"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Image = CType(resources.GetObject("OkButton.Image"), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(580, 430)
        Me.OkButton.Name = "bOk"
        Me.OkButton.Size = New System.Drawing.Size(85, 24)
        Me.OkButton.TabIndex = 6
        Me.OkButton.Tag = "100"
        Me.OkButton.Text = "Conferma"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'GuideButton
        '
        Me.GuideButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GuideButton.Image = CType(resources.GetObject("GuideButton.Image"), System.Drawing.Image)
        Me.GuideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GuideButton.Location = New System.Drawing.Point(10, 430)
        Me.GuideButton.Name = "bGuide"
        Me.GuideButton.Size = New System.Drawing.Size(85, 24)
        Me.GuideButton.TabIndex = 8
        Me.GuideButton.Tag = "102"
        Me.GuideButton.Text = "Guida"
        Me.GuideButton.UseVisualStyleBackColor = True
        '
        'FrmEmpty
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(767, 461)
        Me.Controls.Add(Me.GuideButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.OkButton)
        Me.Name = "FrmEmpty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmEmpty"
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents ExitButton As System.Windows.Forms.Button
    Protected WithEvents OkButton As System.Windows.Forms.Button
    Protected WithEvents GuideButton As System.Windows.Forms.Button
End Class
End Namespace
