<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm10))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.FieldsGroup = New System.Windows.Forms.GroupBox
        Me.DefaultCheck = New System.Windows.Forms.CheckBox
        Me.IdBox = New Digital.Controls.NumberBox
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.ActiveCheck = New System.Windows.Forms.CheckBox
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.WeightBox = New Digital.Controls.NumberBox
        Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AmountBox = New Digital.Controls.NumberBox
        Me.QuantityBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.FieldsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "2360.ico")
        Me.Images.Images.SetKeyName(1, "4320.ico")
        Me.Images.Images.SetKeyName(2, "1294.ico")
        Me.Images.Images.SetKeyName(3, "1294.ico")
        Me.Images.Images.SetKeyName(4, "dbdblist.bmp")
        Me.Images.Images.SetKeyName(5, "radiochecked.bmp")
        Me.Images.Images.SetKeyName(6, "Insert.ICO")
        Me.Images.Images.SetKeyName(7, "dbdocument.ico")
        Me.Images.Images.SetKeyName(8, "dbdocument.ico")
        Me.Images.Images.SetKeyName(9, "radiochecked.bmp")
        Me.Images.Images.SetKeyName(10, "radiochecked.bmp")
        Me.Images.Images.SetKeyName(11, "image.bmp")
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.FieldsGroup)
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
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 157)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(478, 20)
        Me.TextBoxEx1.TabIndex = 13
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "utenti:des?=-1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Descrizione"
        '
        'FieldsGroup
        '
        Me.FieldsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FieldsGroup.Controls.Add(Me.DefaultCheck)
        Me.FieldsGroup.Controls.Add(Me.IdBox)
        Me.FieldsGroup.Controls.Add(Me.TextBoxEx5)
        Me.FieldsGroup.Controls.Add(Me.Label11)
        Me.FieldsGroup.Controls.Add(Me.ActiveCheck)
        Me.FieldsGroup.Controls.Add(Me.TextBoxEx3)
        Me.FieldsGroup.Controls.Add(Me.Label8)
        Me.FieldsGroup.Controls.Add(Me.Label7)
        Me.FieldsGroup.Controls.Add(Me.Label6)
        Me.FieldsGroup.Controls.Add(Me.WeightBox)
        Me.FieldsGroup.Controls.Add(Me.ComboBoxEx1)
        Me.FieldsGroup.Controls.Add(Me.Label4)
        Me.FieldsGroup.Controls.Add(Me.Label2)
        Me.FieldsGroup.Controls.Add(Me.AmountBox)
        Me.FieldsGroup.Controls.Add(Me.QuantityBox)
        Me.FieldsGroup.Controls.Add(Me.Label1)
        Me.FieldsGroup.Controls.Add(Me.TextBoxEx1)
        Me.FieldsGroup.Controls.Add(Me.Label3)
        Me.FieldsGroup.Location = New System.Drawing.Point(10, 15)
        Me.FieldsGroup.Name = "GroupBox1"
        Me.FieldsGroup.Size = New System.Drawing.Size(740, 330)
        Me.FieldsGroup.TabIndex = 0
        Me.FieldsGroup.TabStop = False
        Me.FieldsGroup.Text = "Dati"
        '
        'DefaultCheck
        '
        Me.DefaultCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DefaultCheck.Location = New System.Drawing.Point(9, 213)
        Me.DefaultCheck.Name = "CheckBox2"
        Me.DefaultCheck.Size = New System.Drawing.Size(120, 17)
        Me.DefaultCheck.TabIndex = 16
        Me.DefaultCheck.Tag = ""
        Me.DefaultCheck.Text = "Inserisci descrizione"
        Me.DefaultCheck.UseVisualStyleBackColor = True
        '
        'IdBox
        '
        Me.IdBox.AllowNegative = False
        Me.IdBox.AutoIncrement = False
        Me.IdBox.DecimalLength = 0
        Me.IdBox.FormatThousand = False
        Me.IdBox.IntegerLength = 0
        Me.IdBox.Location = New System.Drawing.Point(115, 131)
        Me.IdBox.Multiline = True
        Me.IdBox.Name = "NumberBox1"
        Me.IdBox.NotNull = True
        Me.IdBox.Number = CType(0, Long)
        Me.IdBox.PrimaryKey = False
        Me.IdBox.SearchKey = True
        Me.IdBox.Size = New System.Drawing.Size(100, 20)
        Me.IdBox.TabIndex = 11
        Me.IdBox.Table = Nothing
        Me.IdBox.Tag = "utenti:par"
        Me.IdBox.Text = "0"
        Me.IdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdBox.Value = "0"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(323, 78)
        Me.TextBoxEx5.Name = "TextBoxEx2"
        Me.TextBoxEx5.NotNull = True
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx5.TabIndex = 7
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "utenti:max_sconto"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(221, 81)
        Me.Label11.Name = "Label2"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Sconto massimo"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ActiveCheck.Location = New System.Drawing.Point(9, 236)
        Me.ActiveCheck.Name = "CheckBox1"
        Me.ActiveCheck.Size = New System.Drawing.Size(120, 17)
        Me.ActiveCheck.TabIndex = 17
        Me.ActiveCheck.Tag = "utenti:par"
        Me.ActiveCheck.Text = "Memorizza password"
        Me.ActiveCheck.UseVisualStyleBackColor = True
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 185)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(478, 20)
        Me.TextBoxEx3.TabIndex = 15
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "utenti:width=30"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 187)
        Me.Label8.Name = "Label7"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Cliente"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 132)
        Me.Label7.Name = "Label6"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Tipo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 107)
        Me.Label6.Name = "Label4"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Ordinale"
        '
        'WeightBox
        '
        Me.WeightBox.AllowNegative = False
        Me.WeightBox.AutoIncrement = False
        Me.WeightBox.DecimalLength = 2
        Me.WeightBox.FormatThousand = False
        Me.WeightBox.IntegerLength = 0
        Me.WeightBox.Location = New System.Drawing.Point(115, 104)
        Me.WeightBox.Multiline = True
        Me.WeightBox.Name = "NumberBox2"
        Me.WeightBox.NotNull = True
        Me.WeightBox.Number = CType(0, Long)
        Me.WeightBox.PrimaryKey = False
        Me.WeightBox.SearchKey = False
        Me.WeightBox.Size = New System.Drawing.Size(100, 20)
        Me.WeightBox.TabIndex = 9
        Me.WeightBox.Table = Nothing
        Me.WeightBox.Tag = "utenti:num=14,2"
        Me.WeightBox.Text = "0"
        Me.WeightBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.WeightBox.Value = "0"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.ComboBoxEx1.DisplayMember = "utenti:des"
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(115, 51)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.NotNull = True
        Me.ComboBoxEx1.PrimaryKey = False
        Me.ComboBoxEx1.SearchKey = True
        Me.ComboBoxEx1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxEx1.TabIndex = 3
        Me.ComboBoxEx1.Tag = "utenti:sol"
        Me.ComboBoxEx1.ValueMember = "utenti:cod"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 54)
        Me.Label4.Name = "Label8"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = ""
        Me.Label4.Text = "Ute. abilita"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 81)
        Me.Label2.Name = "Label11"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Percentuale sconto"
        '
        'AmountBox
        '
        Me.AmountBox.AllowNegative = False
        Me.AmountBox.AutoIncrement = False
        Me.AmountBox.DecimalLength = 2
        Me.AmountBox.FormatThousand = False
        Me.AmountBox.IntegerLength = 0
        Me.AmountBox.Location = New System.Drawing.Point(115, 78)
        Me.AmountBox.Multiline = True
        Me.AmountBox.Name = "NumberBox3"
        Me.AmountBox.NotNull = True
        Me.AmountBox.Number = CType(0, Long)
        Me.AmountBox.PrimaryKey = False
        Me.AmountBox.SearchKey = False
        Me.AmountBox.Size = New System.Drawing.Size(100, 20)
        Me.AmountBox.TabIndex = 5
        Me.AmountBox.Table = Nothing
        Me.AmountBox.Tag = "utenti:psc"
        Me.AmountBox.Text = "0"
        Me.AmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountBox.Value = "0"
        '
        'QuantityBox
        '
        Me.QuantityBox.AllowNegative = False
        Me.QuantityBox.AutoIncrement = False
        Me.QuantityBox.DecimalLength = 0
        Me.QuantityBox.FormatThousand = False
        Me.QuantityBox.IntegerLength = 0
        Me.QuantityBox.Location = New System.Drawing.Point(115, 25)
        Me.QuantityBox.Multiline = True
        Me.QuantityBox.Name = "NumberBox4"
        Me.QuantityBox.NotNull = True
        Me.QuantityBox.Number = CType(0, Long)
        Me.QuantityBox.PrimaryKey = True
        Me.QuantityBox.SearchKey = False
        Me.QuantityBox.Size = New System.Drawing.Size(65, 20)
        Me.QuantityBox.TabIndex = 1
        Me.QuantityBox.Table = Nothing
        Me.QuantityBox.Tag = "utenti:cod"
        Me.QuantityBox.Text = "0"
        Me.QuantityBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.QuantityBox.Value = "0"
        '
        'RecordEditForm10
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm706"
        Me.Text = "Utenti"
        Me.MainPanel.ResumeLayout(False)
        Me.FieldsGroup.ResumeLayout(False)
        Me.FieldsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents FieldsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents QuantityBox As Digital.Controls.NumberBox
    Friend WithEvents AmountBox As Digital.Controls.NumberBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WeightBox As Digital.Controls.NumberBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents IdBox As Digital.Controls.NumberBox
    Friend WithEvents DefaultCheck As System.Windows.Forms.CheckBox
End Class
