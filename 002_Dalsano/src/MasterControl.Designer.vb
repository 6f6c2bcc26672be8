<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents TextBox1 As Digital.Controls.NumberBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New Digital.Controls.NumberBox
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PrimaryKey = True
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        Me.TextBox1.TabIndex = 0
        '
        'DateBox1
        '
        Me.DateBox1.Location = New System.Drawing.Point(140, 10)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.Size = New System.Drawing.Size(110, 20)
        Me.DateBox1.TabIndex = 1
        '
        'DateBox2
        '
        Me.DateBox2.Location = New System.Drawing.Point(260, 10)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.Size = New System.Drawing.Size(110, 20)
        Me.DateBox2.TabIndex = 2
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(10, 40)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(360, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'MasterControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DateBox1)
        Me.Controls.Add(Me.DateBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "MasterControl"
        Me.Size = New System.Drawing.Size(750, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
