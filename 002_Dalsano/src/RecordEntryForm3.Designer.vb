<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEntryForm3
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEntryForm3))
        Me.Label1 = New System.Windows.Forms.Label
        Me.DetailsGroupBox = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ThirdDateBox = New Digital.Controls.DateBox
        Me.SecondDateBox = New Digital.Controls.DateBox
        Me.FirstDateBox = New Digital.Controls.DateBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CodeComboBox = New Digital.Controls.ComboBoxEx
        Me.KeyNumberBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(765, 406)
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
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 461)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroupBox)
        Me.MainPanel.Size = New System.Drawing.Size(765, 406)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(665, 481)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(574, 481)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice"
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroupBox.Controls.Add(Me.Label2)
        Me.DetailsGroupBox.Controls.Add(Me.ThirdDateBox)
        Me.DetailsGroupBox.Controls.Add(Me.SecondDateBox)
        Me.DetailsGroupBox.Controls.Add(Me.FirstDateBox)
        Me.DetailsGroupBox.Controls.Add(Me.Label10)
        Me.DetailsGroupBox.Controls.Add(Me.TextBoxEx4)
        Me.DetailsGroupBox.Controls.Add(Me.TextBoxEx3)
        Me.DetailsGroupBox.Controls.Add(Me.Label7)
        Me.DetailsGroupBox.Controls.Add(Me.Label6)
        Me.DetailsGroupBox.Controls.Add(Me.Label5)
        Me.DetailsGroupBox.Controls.Add(Me.Label4)
        Me.DetailsGroupBox.Controls.Add(Me.CodeComboBox)
        Me.DetailsGroupBox.Controls.Add(Me.KeyNumberBox)
        Me.DetailsGroupBox.Controls.Add(Me.Label1)
        Me.DetailsGroupBox.Location = New System.Drawing.Point(10, 15)
        Me.DetailsGroupBox.Name = "GroupBox1"
        Me.DetailsGroupBox.Size = New System.Drawing.Size(740, 380)
        Me.DetailsGroupBox.TabIndex = 0
        Me.DetailsGroupBox.TabStop = False
        Me.DetailsGroupBox.Text = "GroupBox1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 240)
        Me.Label2.Name = "Label8"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Note"
        '
        'ThirdDateBox
        '
        Me.ThirdDateBox.DateValue = "31/12/2007"
        Me.ThirdDateBox.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ThirdDateBox.Location = New System.Drawing.Point(150, 200)
        Me.ThirdDateBox.Name = "DateBox4"
        Me.ThirdDateBox.NotNull = False
        Me.ThirdDateBox.NumericValue = "0"
        Me.ThirdDateBox.PrimaryKey = False
        Me.ThirdDateBox.SearchKey = False
        Me.ThirdDateBox.Size = New System.Drawing.Size(100, 20)
        Me.ThirdDateBox.TabIndex = 11
        Me.ThirdDateBox.Tag = "dtafine"
        Me.ThirdDateBox.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'SecondDateBox
        '
        Me.SecondDateBox.DateValue = "31/12/2007"
        Me.SecondDateBox.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.SecondDateBox.Location = New System.Drawing.Point(150, 165)
        Me.SecondDateBox.Name = "DateBox3"
        Me.SecondDateBox.NotNull = False
        Me.SecondDateBox.NumericValue = "0"
        Me.SecondDateBox.PrimaryKey = False
        Me.SecondDateBox.SearchKey = False
        Me.SecondDateBox.Size = New System.Drawing.Size(100, 20)
        Me.SecondDateBox.TabIndex = 9
        Me.SecondDateBox.Tag = "dtacanc"
        Me.SecondDateBox.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'FirstDateBox
        '
        Me.FirstDateBox.DateValue = "31/12/2007"
        Me.FirstDateBox.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FirstDateBox.Location = New System.Drawing.Point(150, 130)
        Me.FirstDateBox.Name = "DateBox1"
        Me.FirstDateBox.NotNull = False
        Me.FirstDateBox.NumericValue = "0"
        Me.FirstDateBox.PrimaryKey = False
        Me.FirstDateBox.SearchKey = False
        Me.FirstDateBox.Size = New System.Drawing.Size(100, 20)
        Me.FirstDateBox.TabIndex = 7
        Me.FirstDateBox.Tag = "dtafondo"
        Me.FirstDateBox.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 63)
        Me.Label10.Name = "Label7"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Località"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(150, 235)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx4.TabIndex = 13
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "noteanag"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(150, 95)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx3.TabIndex = 5
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "ragsoc"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 135)
        Me.Label7.Name = "Lbl3"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Data Riferimento Fondo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 205)
        Me.Label6.Name = "Label10"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Data Fine Utilizzo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 170)
        Me.Label5.Name = "Label6"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Data Cancellazione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 100)
        Me.Label4.Name = "Label5"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Rag.soc.le"
        '
        'CodeComboBox
        '
        Me.CodeComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Integer
        Me.CodeComboBox.DisplayMember = "dscoper"
        Me.CodeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CodeComboBox.FormattingEnabled = True
        Me.CodeComboBox.Location = New System.Drawing.Point(150, 60)
        Me.CodeComboBox.Name = "ComboBox1"
        Me.CodeComboBox.NotNull = True
        Me.CodeComboBox.PrimaryKey = False
        Me.CodeComboBox.SearchKey = True
        Me.CodeComboBox.Size = New System.Drawing.Size(425, 21)
        Me.CodeComboBox.TabIndex = 3
        Me.CodeComboBox.Tag = "dslo"
        Me.CodeComboBox.ValueMember = "codanag"
        '
        'KeyNumberBox
        '
        Me.KeyNumberBox.AllowNegative = False
        Me.KeyNumberBox.AutoIncrement = False
        Me.KeyNumberBox.DecimalLength = 0
        Me.KeyNumberBox.FormatThousand = False
        Me.KeyNumberBox.IntegerLength = 0
        Me.KeyNumberBox.Location = New System.Drawing.Point(150, 25)
        Me.KeyNumberBox.Multiline = True
        Me.KeyNumberBox.Name = "NumberBox1"
        Me.KeyNumberBox.NotNull = True
        Me.KeyNumberBox.Number = 0.0R
        Me.KeyNumberBox.PrimaryKey = True
        Me.KeyNumberBox.SearchKey = False
        Me.KeyNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.KeyNumberBox.TabIndex = 1
        Me.KeyNumberBox.Table = Nothing
        Me.KeyNumberBox.Tag = "codanag"
        Me.KeyNumberBox.Text = "0"
        Me.KeyNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KeyNumberBox.Value = "0"
        '
        'RecordEntryForm3
        '
        Me.ClientSize = New System.Drawing.Size(765, 507)
        Me.Name = "Frm403"
        Me.Text = "Anagrafica Fornitori"
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroupBox.ResumeLayout(False)
        Me.DetailsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents KeyNumberBox As Digital.Controls.NumberBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents FirstDateBox As Digital.Controls.DateBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ThirdDateBox As Digital.Controls.DateBox
    Friend WithEvents SecondDateBox As Digital.Controls.DateBox
End Class
