<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FieldEditForm
    Inherits Digital.Forms.FrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FieldEditForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.textBox5 = New Digital.Controls.TextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.GetOptionCheckBox = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GetValueNumberBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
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
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GetValueNumberBox)
        Me.MainPanel.Controls.Add(Me.Label3)
        Me.MainPanel.Controls.Add(Me.GetOptionCheckBox)
        Me.MainPanel.Controls.Add(Me.Label1)
        Me.MainPanel.Controls.Add(Me.textBox5)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.TextBoxEx1)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(25, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Codice"
        '
        'textBox5
        '
        Me.textBox5.Location = New System.Drawing.Point(130, 20)
        Me.textBox5.Name = "textBox5"
        Me.textBox5.NotNull = True
        Me.textBox5.PrimaryKey = True
        Me.textBox5.SearchKey = False
        Me.textBox5.Size = New System.Drawing.Size(140, 20)
        Me.textBox5.TabIndex = 5
        Me.textBox5.Table = Nothing
        Me.textBox5.Tag = "MAGZN_CODE"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(25, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Descrizione"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(130, 55)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 7
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "MAGZN_DESCR"
        '
        'GetOptionCheckBox
        '
        Me.GetOptionCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetOptionCheckBox.Location = New System.Drawing.Point(25, 95)
        Me.GetOptionCheckBox.Name = "CheckBox1"
        Me.GetOptionCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.GetOptionCheckBox.TabIndex = 8
        Me.GetOptionCheckBox.Tag = "MAGZN_REPARTO"
        Me.GetOptionCheckBox.Text = "Controllo Reparti"
        Me.GetOptionCheckBox.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Scaffali"
        '
        'GetValueNumberBox
        '
        Me.GetValueNumberBox.AllowNegative = False
        Me.GetValueNumberBox.AutoIncrement = False
        Me.GetValueNumberBox.DecimalLength = 0
        Me.GetValueNumberBox.FormatThousand = False
        Me.GetValueNumberBox.IntegerLength = 0
        Me.GetValueNumberBox.Location = New System.Drawing.Point(130, 130)
        Me.GetValueNumberBox.Multiline = True
        Me.GetValueNumberBox.Name = "NumberBox1"
        Me.GetValueNumberBox.NotNull = False
        Me.GetValueNumberBox.Number = 0R
        Me.GetValueNumberBox.PrimaryKey = False
        Me.GetValueNumberBox.SearchKey = False
        Me.GetValueNumberBox.Size = New System.Drawing.Size(100, 20)
        Me.GetValueNumberBox.TabIndex = 10
        Me.GetValueNumberBox.Table = Nothing
        Me.GetValueNumberBox.Tag = "MAGZN_RACKS"
        Me.GetValueNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetValueNumberBox.Value = ""
        '
        'FieldEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm001"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents textBox5 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents GetValueNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GetOptionCheckBox As System.Windows.Forms.CheckBox
End Class
