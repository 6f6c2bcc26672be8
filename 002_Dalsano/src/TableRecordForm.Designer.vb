<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableRecordForm
    Inherits Digital.Forms.FrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TableRecordForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.KeyNumberBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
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
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroup)
        Me.MainPanel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IDCity"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "{Condition={1<>3}}"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Description"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.KeyNumberBox)
        Me.DetailsGroup.Controls.Add(Me.Label1)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.DetailsGroup.Controls.Add(Me.Label3)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 15)
        Me.DetailsGroup.Name = "GroupBox1"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 330)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "IDCity"
        '
        'KeyNumberBox
        '
        Me.KeyNumberBox.AllowNegative = False
        Me.KeyNumberBox.AutoIncrement = False
        Me.KeyNumberBox.DecimalLength = 0
        Me.KeyNumberBox.FormatThousand = False
        Me.KeyNumberBox.IntegerLength = 0
        Me.KeyNumberBox.Location = New System.Drawing.Point(115, 25)
        Me.KeyNumberBox.Multiline = True
        Me.KeyNumberBox.Name = "NumberBox1"
        Me.KeyNumberBox.NotNull = True
        Me.KeyNumberBox.Number = 0
        Me.KeyNumberBox.PrimaryKey = True
        Me.KeyNumberBox.SearchKey = False
        Me.KeyNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.KeyNumberBox.TabIndex = 1
        Me.KeyNumberBox.Table = Nothing
        Me.KeyNumberBox.Tag = "{Condition={1<>3}}"
        Me.KeyNumberBox.Text = "0"
        Me.KeyNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KeyNumberBox.Value = "0"
        '
        'TableRecordForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm103"
        Me.Text = "DalsaNo - IDCity"
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents KeyNumberBox As Digital.Controls.NumberBox
End Class
