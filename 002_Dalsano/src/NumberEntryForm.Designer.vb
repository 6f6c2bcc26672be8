<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumberEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NumberEntryForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SecondNumberBox = New Digital.Controls.NumberBox
        Me.FirstNumberBox = New Digital.Controls.NumberBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SecondLabel = New System.Windows.Forms.Label
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "New.png")
        Me.Images.Images.SetKeyName(1, "Open.png")
        Me.Images.Images.SetKeyName(2, "Save.png")
        Me.Images.Images.SetKeyName(3, "Refresh.png")
        Me.Images.Images.SetKeyName(4, "New_row.png")
        Me.Images.Images.SetKeyName(5, "First.png")
        Me.Images.Images.SetKeyName(6, "Left.png")
        Me.Images.Images.SetKeyName(7, "Right.png")
        Me.Images.Images.SetKeyName(8, "Last.png")
        Me.Images.Images.SetKeyName(9, "Search.png")
        Me.Images.Images.SetKeyName(10, "Report.png")
        Me.Images.Images.SetKeyName(11, "Close.png")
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
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.SecondLabel)
        Me.GroupBox1.Controls.Add(Me.SecondNumberBox)
        Me.GroupBox1.Controls.Add(Me.FirstNumberBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inserimento codici"
        '
        'SecondNumberBox
        '
        Me.SecondNumberBox.AllowNegative = False
        Me.SecondNumberBox.AutoIncrement = False
        Me.SecondNumberBox.DecimalLength = 0
        Me.SecondNumberBox.FormatThousand = False
        Me.SecondNumberBox.IntegerLength = 0
        Me.SecondNumberBox.Location = New System.Drawing.Point(115, 51)
        Me.SecondNumberBox.Multiline = True
        Me.SecondNumberBox.Name = "NumberBox2"
        Me.SecondNumberBox.NotNull = True
        Me.SecondNumberBox.Number = 0
        Me.SecondNumberBox.PrimaryKey = True
        Me.SecondNumberBox.SearchKey = False
        Me.SecondNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.SecondNumberBox.TabIndex = 3
        Me.SecondNumberBox.Table = Nothing
        Me.SecondNumberBox.Tag = "codice"
        Me.SecondNumberBox.Text = ""
        Me.SecondNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SecondNumberBox.Value = ""
        '
        'FirstNumberBox
        '
        Me.FirstNumberBox.AllowNegative = False
        Me.FirstNumberBox.AutoIncrement = False
        Me.FirstNumberBox.DecimalLength = 0
        Me.FirstNumberBox.FormatThousand = False
        Me.FirstNumberBox.IntegerLength = 0
        Me.FirstNumberBox.Location = New System.Drawing.Point(115, 25)
        Me.FirstNumberBox.Multiline = True
        Me.FirstNumberBox.Name = "NumberBox1"
        Me.FirstNumberBox.NotNull = True
        Me.FirstNumberBox.Number = 0
        Me.FirstNumberBox.PrimaryKey = True
        Me.FirstNumberBox.SearchKey = False
        Me.FirstNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.FirstNumberBox.TabIndex = 1
        Me.FirstNumberBox.Table = Nothing
        Me.FirstNumberBox.Tag = "locazione"
        Me.FirstNumberBox.Text = ""
        Me.FirstNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FirstNumberBox.Value = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(10, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Codice"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.ForeColor = System.Drawing.Color.IndianRed
        Me.SecondLabel.Location = New System.Drawing.Point(115, 78)
        Me.SecondLabel.Name = "Label2"
        Me.SecondLabel.Size = New System.Drawing.Size(272, 13)
        Me.SecondLabel.TabIndex = 4
        Me.SecondLabel.Text = "Ripetere la stessa numerazione per tutte le distinte"
        '
        'NumberEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm012"
        Me.Text = "Inserimento/Aggiornamento codici"
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FirstNumberBox As Digital.Controls.NumberBox
    Friend WithEvents SecondNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
End Class
