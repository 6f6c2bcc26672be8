<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PrintSetupForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintSetupForm))
    Me.Label1 = New System.Windows.Forms.Label
    Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
    Me.Label3 = New System.Windows.Forms.Label
    Me.HeaderGroup = New System.Windows.Forms.GroupBox
    Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
    Me.Label11 = New System.Windows.Forms.Label
    Me.ActiveCheck = New System.Windows.Forms.CheckBox
    Me.TotalBox = New Digital.Controls.NumberBox
    Me.Label15 = New System.Windows.Forms.Label
    Me.OptionsGroup = New System.Windows.Forms.GroupBox
    Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
    Me.Label13 = New System.Windows.Forms.Label
    Me.PriceBox = New Digital.Controls.NumberBox
    Me.Label14 = New System.Windows.Forms.Label
    Me.DetailGroup = New System.Windows.Forms.GroupBox
    Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
    Me.Label12 = New System.Windows.Forms.Label
    Me.AmountBox = New Digital.Controls.NumberBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
    Me.Label9 = New System.Windows.Forms.Label
    Me.CountBox = New Digital.Controls.NumberBox
    Me.Label8 = New System.Windows.Forms.Label
    Me.TypeCombo = New Digital.Controls.ComboBoxEx
    Me.StatusCombo = New Digital.Controls.ComboBoxEx
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.IdBox = New Digital.Controls.NumberBox
    Me.PrintCheck = New System.Windows.Forms.CheckBox
    Me.MainPanel.SuspendLayout()
    Me.HeaderGroup.SuspendLayout()
    Me.OptionsGroup.SuspendLayout()
    Me.DetailGroup.SuspendLayout()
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
    Me.MainPanel.Controls.Add(Me.HeaderGroup)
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
    Me.Label1.Text = "Note:"
    '
    'TextBoxEx1
    '
    Me.TextBoxEx1.Location = New System.Drawing.Point(115, 115)
    Me.TextBoxEx1.Name = "NOTE1_2"
    Me.TextBoxEx1.NotNull = True
    Me.TextBoxEx1.PrimaryKey = False
    Me.TextBoxEx1.SearchKey = False
    Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
    Me.TextBoxEx1.TabIndex = 11
    Me.TextBoxEx1.Table = Nothing
    Me.TextBoxEx1.Tag = "NOTE1_2"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(10, 117)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(62, 13)
    Me.Label3.TabIndex = 10
    Me.Label3.Text = "Note 1 - 2"
    '
    'HeaderGroup
    '
    Me.HeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.HeaderGroup.Controls.Add(Me.PrintCheck)
    Me.HeaderGroup.Controls.Add(Me.TextBoxEx5)
    Me.HeaderGroup.Controls.Add(Me.Label11)
    Me.HeaderGroup.Controls.Add(Me.ActiveCheck)
    Me.HeaderGroup.Controls.Add(Me.TotalBox)
    Me.HeaderGroup.Controls.Add(Me.Label15)
    Me.HeaderGroup.Controls.Add(Me.OptionsGroup)
    Me.HeaderGroup.Controls.Add(Me.DetailGroup)
    Me.HeaderGroup.Controls.Add(Me.TextBoxEx2)
    Me.HeaderGroup.Controls.Add(Me.Label9)
    Me.HeaderGroup.Controls.Add(Me.CountBox)
    Me.HeaderGroup.Controls.Add(Me.Label8)
    Me.HeaderGroup.Controls.Add(Me.TypeCombo)
    Me.HeaderGroup.Controls.Add(Me.StatusCombo)
    Me.HeaderGroup.Controls.Add(Me.Label5)
    Me.HeaderGroup.Controls.Add(Me.Label4)
    Me.HeaderGroup.Controls.Add(Me.IdBox)
    Me.HeaderGroup.Controls.Add(Me.Label1)
    Me.HeaderGroup.Controls.Add(Me.TextBoxEx1)
    Me.HeaderGroup.Controls.Add(Me.Label3)
    Me.HeaderGroup.Location = New System.Drawing.Point(10, 15)
    Me.HeaderGroup.Name = "GroupBox1"
    Me.HeaderGroup.Size = New System.Drawing.Size(740, 330)
    Me.HeaderGroup.TabIndex = 0
    Me.HeaderGroup.TabStop = False
    Me.HeaderGroup.Text = "Generale"
    '
    'TextBoxEx5
    '
    Me.TextBoxEx5.Location = New System.Drawing.Point(115, 175)
    Me.TextBoxEx5.Multiline = True
    Me.TextBoxEx5.Name = "NOTE"
    Me.TextBoxEx5.NotNull = False
    Me.TextBoxEx5.PrimaryKey = False
    Me.TextBoxEx5.SearchKey = False
    Me.TextBoxEx5.Size = New System.Drawing.Size(270, 55)
    Me.TextBoxEx5.TabIndex = 15
    Me.TextBoxEx5.Table = Nothing
    Me.TextBoxEx5.Tag = "NOTE"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Location = New System.Drawing.Point(10, 175)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(30, 13)
    Me.Label11.TabIndex = 14
    Me.Label11.Text = "Note"
    '
    'ActiveCheck
    '
    Me.ActiveCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ActiveCheck.Location = New System.Drawing.Point(10, 262)
    Me.ActiveCheck.Name = "NV"
    Me.ActiveCheck.Size = New System.Drawing.Size(120, 24)
    Me.ActiveCheck.TabIndex = 17
    Me.ActiveCheck.Tag = "NV"
    Me.ActiveCheck.Text = "Non notificato"
    Me.ActiveCheck.UseVisualStyleBackColor = True
    '
    'TotalBox
    '
    Me.TotalBox.AllowNegative = False
    Me.TotalBox.AutoIncrement = False
    Me.TotalBox.DecimalLength = 0
    Me.TotalBox.FormatThousand = False
    Me.TotalBox.IntegerLength = 0
    Me.TotalBox.Location = New System.Drawing.Point(460, 25)
    Me.TotalBox.Multiline = True
    Me.TotalBox.Name = "CL_IMP"
    Me.TotalBox.NotNull = True
    Me.TotalBox.Number = 0
    Me.TotalBox.PrimaryKey = False
    Me.TotalBox.SearchKey = False
    Me.TotalBox.Size = New System.Drawing.Size(50, 20)
    Me.TotalBox.TabIndex = 5
    Me.TotalBox.Table = Nothing
    Me.TotalBox.Tag = "CL_IMP"
    Me.TotalBox.Text = "0"
    Me.TotalBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TotalBox.Value = "0"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Location = New System.Drawing.Point(410, 30)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(46, 13)
    Me.Label15.TabIndex = 4
    Me.Label15.Text = "Importo"
    '
    'OptionsGroup
    '
    Me.OptionsGroup.Controls.Add(Me.TextBoxEx4)
    Me.OptionsGroup.Controls.Add(Me.Label13)
    Me.OptionsGroup.Controls.Add(Me.PriceBox)
    Me.OptionsGroup.Controls.Add(Me.Label14)
    Me.OptionsGroup.Location = New System.Drawing.Point(410, 150)
    Me.OptionsGroup.Name = "GroupBox3"
    Me.OptionsGroup.Size = New System.Drawing.Size(320, 85)
    Me.OptionsGroup.TabIndex = 19
    Me.OptionsGroup.TabStop = False
    Me.OptionsGroup.Text = "Ravvedimento Operoso"
    '
    'TextBoxEx4
    '
    Me.TextBoxEx4.Location = New System.Drawing.Point(120, 55)
    Me.TextBoxEx4.Name = "ULTIMO"
    Me.TextBoxEx4.NotNull = True
    Me.TextBoxEx4.PrimaryKey = False
    Me.TextBoxEx4.SearchKey = False
    Me.TextBoxEx4.Size = New System.Drawing.Size(185, 20)
    Me.TextBoxEx4.TabIndex = 3
    Me.TextBoxEx4.Table = Nothing
    Me.TextBoxEx4.Tag = "ULTIMO"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Location = New System.Drawing.Point(15, 55)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(84, 13)
    Me.Label13.TabIndex = 2
    Me.Label13.Text = "Tipo contributo"
    '
    'PriceBox
    '
    Me.PriceBox.AllowNegative = False
    Me.PriceBox.AutoIncrement = False
    Me.PriceBox.DecimalLength = 2
    Me.PriceBox.FormatThousand = False
    Me.PriceBox.IntegerLength = 0
    Me.PriceBox.Location = New System.Drawing.Point(120, 25)
    Me.PriceBox.Multiline = True
    Me.PriceBox.Name = "DA_SOL"
    Me.PriceBox.NotNull = True
    Me.PriceBox.Number = 0
    Me.PriceBox.PrimaryKey = False
    Me.PriceBox.SearchKey = False
    Me.PriceBox.Size = New System.Drawing.Size(100, 20)
    Me.PriceBox.TabIndex = 1
    Me.PriceBox.Table = Nothing
    Me.PriceBox.Tag = "DA_SOL"
    Me.PriceBox.Text = "0"
    Me.PriceBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.PriceBox.Value = "0"
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Location = New System.Drawing.Point(15, 28)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(37, 13)
    Me.Label14.TabIndex = 0
    Me.Label14.Text = "Data"
    '
    'DetailGroup
    '
    Me.DetailGroup.Controls.Add(Me.TextBoxEx3)
    Me.DetailGroup.Controls.Add(Me.Label12)
    Me.DetailGroup.Controls.Add(Me.AmountBox)
    Me.DetailGroup.Controls.Add(Me.Label2)
    Me.DetailGroup.Location = New System.Drawing.Point(410, 60)
    Me.DetailGroup.Name = "GroupBox2"
    Me.DetailGroup.Size = New System.Drawing.Size(320, 85)
    Me.DetailGroup.TabIndex = 18
    Me.DetailGroup.TabStop = False
    Me.DetailGroup.Text = "Modalità pagamento"
    '
    'TextBoxEx3
    '
    Me.TextBoxEx3.Location = New System.Drawing.Point(120, 55)
    Me.TextBoxEx3.Name = "DES_CORSO"
    Me.TextBoxEx3.NotNull = True
    Me.TextBoxEx3.PrimaryKey = False
    Me.TextBoxEx3.SearchKey = False
    Me.TextBoxEx3.Size = New System.Drawing.Size(185, 20)
    Me.TextBoxEx3.TabIndex = 3
    Me.TextBoxEx3.Table = Nothing
    Me.TextBoxEx3.Tag = "DES_CORSO"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Location = New System.Drawing.Point(15, 55)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(84, 13)
    Me.Label12.TabIndex = 2
    Me.Label12.Text = "Tipo contributo"
    '
    'AmountBox
    '
    Me.AmountBox.AllowNegative = False
    Me.AmountBox.AutoIncrement = False
    Me.AmountBox.DecimalLength = 2
    Me.AmountBox.FormatThousand = False
    Me.AmountBox.IntegerLength = 0
    Me.AmountBox.Location = New System.Drawing.Point(120, 25)
    Me.AmountBox.Multiline = True
    Me.AmountBox.Name = "DA_CORSO"
    Me.AmountBox.NotNull = True
    Me.AmountBox.Number = 0
    Me.AmountBox.PrimaryKey = False
    Me.AmountBox.SearchKey = False
    Me.AmountBox.Size = New System.Drawing.Size(100, 20)
    Me.AmountBox.TabIndex = 1
    Me.AmountBox.Table = Nothing
    Me.AmountBox.Tag = "DA_CORSO"
    Me.AmountBox.Text = "0"
    Me.AmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.AmountBox.Value = "0"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(15, 28)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(37, 13)
    Me.Label2.TabIndex = 0
    Me.Label2.Text = "Data"
    '
    'TextBoxEx2
    '
    Me.TextBoxEx2.Location = New System.Drawing.Point(115, 145)
    Me.TextBoxEx2.Name = "NOTE2_1"
    Me.TextBoxEx2.NotNull = False
    Me.TextBoxEx2.PrimaryKey = False
    Me.TextBoxEx2.SearchKey = False
    Me.TextBoxEx2.Size = New System.Drawing.Size(270, 20)
    Me.TextBoxEx2.TabIndex = 13
    Me.TextBoxEx2.Table = Nothing
    Me.TextBoxEx2.Tag = "NOTE2_1"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Location = New System.Drawing.Point(10, 145)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(46, 13)
    Me.Label9.TabIndex = 12
    Me.Label9.Text = "Note 2.1"
    '
    'CountBox
    '
    Me.CountBox.AllowNegative = False
    Me.CountBox.AutoIncrement = False
    Me.CountBox.DecimalLength = 0
    Me.CountBox.FormatThousand = False
    Me.CountBox.IntegerLength = 0
    Me.CountBox.Location = New System.Drawing.Point(335, 25)
    Me.CountBox.Multiline = True
    Me.CountBox.Name = "CL_IMP_CO"
    Me.CountBox.NotNull = True
    Me.CountBox.Number = 0
    Me.CountBox.PrimaryKey = False
    Me.CountBox.SearchKey = True
    Me.CountBox.Size = New System.Drawing.Size(50, 20)
    Me.CountBox.TabIndex = 3
    Me.CountBox.Table = Nothing
    Me.CountBox.Tag = "CL_IMP_CO"
    Me.CountBox.Text = "0"
    Me.CountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.CountBox.Value = "0"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Location = New System.Drawing.Point(275, 30)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(32, 13)
    Me.Label8.TabIndex = 2
    Me.Label8.Text = "Anno"
    '
    'TypeCombo
    '
    Me.TypeCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
    Me.TypeCombo.DisplayMember = "NOTE1_2"
    Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.TypeCombo.FormattingEnabled = True
    Me.TypeCombo.Location = New System.Drawing.Point(115, 85)
    Me.TypeCombo.Name = "COD_IMPO1"
    Me.TypeCombo.NotNull = True
    Me.TypeCombo.PrimaryKey = False
    Me.TypeCombo.SearchKey = False
    Me.TypeCombo.Size = New System.Drawing.Size(270, 21)
    Me.TypeCombo.TabIndex = 9
    Me.TypeCombo.Tag = "COD_IMPO1"
    Me.TypeCombo.ValueMember = "COD"
    '
    'StatusCombo
    '
    Me.StatusCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
    Me.StatusCombo.DisplayMember = "DESSCHE"
    Me.StatusCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.StatusCombo.FormattingEnabled = True
    Me.StatusCombo.Location = New System.Drawing.Point(115, 55)
    Me.StatusCombo.Name = "TIPO_IMPO1"
    Me.StatusCombo.NotNull = True
    Me.StatusCombo.PrimaryKey = False
    Me.StatusCombo.SearchKey = True
    Me.StatusCombo.Size = New System.Drawing.Size(270, 21)
    Me.StatusCombo.TabIndex = 7
    Me.StatusCombo.Tag = "DESSCHE"
    Me.StatusCombo.ValueMember = "COD"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(10, 90)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(39, 13)
    Me.Label5.TabIndex = 8
    Me.Label5.Tag = "COD_IMPO1"
    Me.Label5.Text = "Tipo 1"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(10, 60)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(46, 13)
    Me.Label4.TabIndex = 6
    Me.Label4.Tag = ""
    Me.Label4.Text = "Tipo"
    '
    'IdBox
    '
    Me.IdBox.AllowNegative = False
    Me.IdBox.AutoIncrement = False
    Me.IdBox.DecimalLength = 0
    Me.IdBox.FormatThousand = False
    Me.IdBox.IntegerLength = 0
    Me.IdBox.Location = New System.Drawing.Point(115, 25)
    Me.IdBox.Multiline = True
    Me.IdBox.Name = "COD_IMPO"
    Me.IdBox.NotNull = True
    Me.IdBox.Number = 0
    Me.IdBox.PrimaryKey = True
    Me.IdBox.SearchKey = False
    Me.IdBox.Size = New System.Drawing.Size(65, 20)
    Me.IdBox.TabIndex = 1
    Me.IdBox.Table = Nothing
    Me.IdBox.Tag = "COD"
    Me.IdBox.Text = "0"
    Me.IdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.IdBox.Value = "0"
    '
    'PrintCheck
    '
    Me.PrintCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.PrintCheck.Location = New System.Drawing.Point(10, 239)
    Me.PrintCheck.Name = "COMPENSATO_TOTALMENTE"
    Me.PrintCheck.Size = New System.Drawing.Size(120, 17)
    Me.PrintCheck.TabIndex = 16
    Me.PrintCheck.Tag = "COMPENSATO_TOTALMENTE"
    Me.PrintCheck.Text = "Notificato tramite F24"
    Me.PrintCheck.UseVisualStyleBackColor = True
    '
    'PrintSetupForm
    '
    Me.ClientSize = New System.Drawing.Size(765, 461)
    Me.Name = "Frm420"
    Me.Text = "Compilazione Frm420"
    Me.MainPanel.ResumeLayout(False)
    Me.HeaderGroup.ResumeLayout(False)
    Me.HeaderGroup.PerformLayout()
    Me.OptionsGroup.ResumeLayout(False)
    Me.OptionsGroup.PerformLayout()
    Me.DetailGroup.ResumeLayout(False)
    Me.DetailGroup.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Private WithEvents Label1 As System.Windows.Forms.Label
  Private WithEvents Label3 As System.Windows.Forms.Label
  Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
  Friend WithEvents HeaderGroup As System.Windows.Forms.GroupBox
  Friend WithEvents IdBox As Digital.Controls.NumberBox
  Friend WithEvents AmountBox As Digital.Controls.NumberBox
  Private WithEvents Label4 As System.Windows.Forms.Label
  Private WithEvents Label2 As System.Windows.Forms.Label
  Private WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents TypeCombo As Digital.Controls.ComboBoxEx
  Friend WithEvents StatusCombo As Digital.Controls.ComboBoxEx
  Friend WithEvents DetailGroup As System.Windows.Forms.GroupBox
  Private WithEvents Label12 As System.Windows.Forms.Label
  Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
  Private WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents CountBox As Digital.Controls.NumberBox
  Private WithEvents Label8 As System.Windows.Forms.Label
  Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
  Private WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
  Friend WithEvents TotalBox As Digital.Controls.NumberBox
  Private WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
  Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
  Private WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents PriceBox As Digital.Controls.NumberBox
  Private WithEvents Label14 As System.Windows.Forms.Label
  Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
  Friend WithEvents PrintCheck As System.Windows.Forms.CheckBox
End Class
