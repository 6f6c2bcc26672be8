<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm5
    Inherits Digital.Forms.FrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm5))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImagesList1
        '
        Me.Images.ImageStream = CType(resources.GetObject("ImagesList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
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
        Me.MainPanel.Controls.Add(Me.GroupBox1)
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
        Me.Label1.Text = "CodRev"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "DesRev"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Descrizione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Revisioni"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tipo Revisione"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(115, 25)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "CodRev"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.System_Byte
        Me.ComboBox1.DisplayMember = "Text"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(115, 92)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = True
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = True
        Me.ComboBox1.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox1.TabIndex = 6
        Me.ComboBox1.Tag = "Stato2"
        Me.ComboBox1.ValueMember = "CodRev"
        '
        'DataEntryForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm709"
        Me.Text = "Tabella revisioni"
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
End Class
