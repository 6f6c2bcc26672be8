<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookupSelectionForm
    Inherits Digital.Forms.FrmBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBoxEx3 As Digital.Controls.ComboBoxEx

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LookupSelectionForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBoxEx3 = New Digital.Controls.ComboBoxEx
        Me.ComboBoxEx2 = New Digital.Controls.ComboBoxEx
        Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Gruppo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(10, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Codice"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Tipi indir"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx3)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Indirizzi"
        '
        'ComboBoxEx3
        '
        Me.ComboBoxEx3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx3.DisplayMember = "LKU"
        Me.ComboBoxEx3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx3.FormattingEnabled = True
        Me.ComboBoxEx3.Location = New System.Drawing.Point(115, 100)
        Me.ComboBoxEx3.Name = "ComboBoxEx3"
        Me.ComboBoxEx3.NotNull = True
        Me.ComboBoxEx3.PrimaryKey = False
        Me.ComboBoxEx3.SearchKey = False
        Me.ComboBoxEx3.Size = New System.Drawing.Size(475, 21)
        Me.ComboBoxEx3.TabIndex = 5
        Me.ComboBoxEx3.Tag = "tipo_indirizzi"
        Me.ComboBoxEx3.ValueMember = "ITA"
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx2.DisplayMember = "LKU"
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.Location = New System.Drawing.Point(115, 65)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.NotNull = True
        Me.ComboBoxEx2.PrimaryKey = True
        Me.ComboBoxEx2.SearchKey = False
        Me.ComboBoxEx2.Size = New System.Drawing.Size(475, 21)
        Me.ComboBoxEx2.TabIndex = 3
        Me.ComboBoxEx2.Tag = "indirizzi"
        Me.ComboBoxEx2.ValueMember = "ITA"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.ComboBoxEx1.DisplayMember = "LKU"
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(115, 25)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.NotNull = True
        Me.ComboBoxEx1.PrimaryKey = True
        Me.ComboBoxEx1.SearchKey = False
        Me.ComboBoxEx1.Size = New System.Drawing.Size(475, 21)
        Me.ComboBoxEx1.TabIndex = 1
        Me.ComboBoxEx1.Tag = "gruppi_indirizzi"
        Me.ComboBoxEx1.ValueMember = "ITA"
        '
        'LookupSelectionForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "LookupSelectionForm"
        Me.Text = "Tipi indirizzi"
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
