Imports Digital

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableEditForm
    Inherits Forms.FrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TableEditForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.filterGroupBox = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.quantityNumberBox = New Digital.Controls.NumberBox
        Me.unitComboBox = New Digital.Controls.ComboBoxEx
        Me.activeCheckBox = New System.Windows.Forms.CheckBox
        Me.groupComboBox = New Digital.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.categoryComboBox = New Digital.Controls.ComboBoxEx
        Me.refreshButton = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.filterGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Row_Prior.ico")
        Me.Images.Images.SetKeyName(1, "Row_Next.ico")
        Me.Images.Images.SetKeyName(2, "Row_First.ico")
        Me.Images.Images.SetKeyName(3, "Row_Last.ico")
        Me.Images.Images.SetKeyName(4, "New.ICO")
        Me.Images.Images.SetKeyName(5, "Save.ico")
        Me.Images.Images.SetKeyName(6, "Delete.ico")
        Me.Images.Images.SetKeyName(7, "Print.ico")
        Me.Images.Images.SetKeyName(8, "Zoom.ico")
        Me.Images.Images.SetKeyName(9, "")
        Me.Images.Images.SetKeyName(10, "")
        Me.Images.Images.SetKeyName(11, "")
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.filterGroupBox)
        Me.MainPanel.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(10, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Prezzo"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 95)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Commessa"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Rif. Commessa"
        '
        'filterGroupBox
        '
        Me.filterGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.filterGroupBox.Controls.Add(Me.Label8)
        Me.filterGroupBox.Controls.Add(Me.TextBoxEx4)
        Me.filterGroupBox.Controls.Add(Me.TextBoxEx3)
        Me.filterGroupBox.Controls.Add(Me.quantityNumberBox)
        Me.filterGroupBox.Controls.Add(Me.unitComboBox)
        Me.filterGroupBox.Controls.Add(Me.activeCheckBox)
        Me.filterGroupBox.Controls.Add(Me.groupComboBox)
        Me.filterGroupBox.Controls.Add(Me.Label7)
        Me.filterGroupBox.Controls.Add(Me.Label6)
        Me.filterGroupBox.Controls.Add(Me.Label5)
        Me.filterGroupBox.Controls.Add(Me.TextBoxEx2)
        Me.filterGroupBox.Controls.Add(Me.Label4)
        Me.filterGroupBox.Controls.Add(Me.categoryComboBox)
        Me.filterGroupBox.Controls.Add(Me.Label1)
        Me.filterGroupBox.Controls.Add(Me.Label2)
        Me.filterGroupBox.Controls.Add(Me.TextBoxEx1)
        Me.filterGroupBox.Controls.Add(Me.Label3)
        Me.filterGroupBox.Location = New System.Drawing.Point(10, 15)
        Me.filterGroupBox.Name = "GroupBox1"
        Me.filterGroupBox.Size = New System.Drawing.Size(740, 330)
        Me.filterGroupBox.TabIndex = 0
        Me.filterGroupBox.TabStop = False
        Me.filterGroupBox.Text = "Dati Principali"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 23)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Udm"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(115, 240)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxEx4.TabIndex = 14
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "Udm"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 25)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = True
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxEx3.TabIndex = 1
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "Code"
        '
        'quantityNumberBox
        '
        Me.quantityNumberBox.AllowNegative = False
        Me.quantityNumberBox.AutoIncrement = False
        Me.quantityNumberBox.DecimalLength = 0
        Me.quantityNumberBox.FormatThousand = False
        Me.quantityNumberBox.IntegerLength = 0
        Me.quantityNumberBox.Location = New System.Drawing.Point(115, 275)
        Me.quantityNumberBox.Multiline = True
        Me.quantityNumberBox.Name = "NumberBox2"
        Me.quantityNumberBox.NotNull = False
        Me.quantityNumberBox.Number = 0.0R
        Me.quantityNumberBox.PrimaryKey = False
        Me.quantityNumberBox.SearchKey = False
        Me.quantityNumberBox.Size = New System.Drawing.Size(75, 20)
        Me.quantityNumberBox.TabIndex = 16
        Me.quantityNumberBox.Table = Nothing
        Me.quantityNumberBox.Tag = "Note"
        Me.quantityNumberBox.Text = "0,00"
        Me.quantityNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.quantityNumberBox.Value = "0,00"
        '
        'unitComboBox
        '
        Me.unitComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.unitComboBox.DisplayMember = "Description"
        Me.unitComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.unitComboBox.FormattingEnabled = True
        Me.unitComboBox.Location = New System.Drawing.Point(115, 200)
        Me.unitComboBox.Name = "ComboBoxEx3"
        Me.unitComboBox.NotNull = False
        Me.unitComboBox.PrimaryKey = False
        Me.unitComboBox.SearchKey = True
        Me.unitComboBox.Size = New System.Drawing.Size(270, 21)
        Me.unitComboBox.TabIndex = 12
        Me.unitComboBox.Tag = "Cantiere"
        Me.unitComboBox.ValueMember = "Code"
        '
        'activeCheckBox
        '
        Me.activeCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.activeCheckBox.Location = New System.Drawing.Point(265, 165)
        Me.activeCheckBox.Name = "CheckBox1"
        Me.activeCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.activeCheckBox.TabIndex = 10
        Me.activeCheckBox.Tag = "Provvisorio"
        Me.activeCheckBox.Text = "Provvisorio"
        Me.activeCheckBox.UseVisualStyleBackColor = True
        '
        'groupComboBox
        '
        Me.groupComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.groupComboBox.DisplayMember = "Description"
        Me.groupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.groupComboBox.FormattingEnabled = True
        Me.groupComboBox.Location = New System.Drawing.Point(115, 130)
        Me.groupComboBox.Name = "ComboBoxEx2"
        Me.groupComboBox.NotNull = False
        Me.groupComboBox.PrimaryKey = False
        Me.groupComboBox.SearchKey = True
        Me.groupComboBox.Size = New System.Drawing.Size(270, 21)
        Me.groupComboBox.TabIndex = 7
        Me.groupComboBox.Tag = "Misura"
        Me.groupComboBox.ValueMember = "Code"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 23)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "% Misura"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Cantiere"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "% Provv."
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 165)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxEx2.TabIndex = 9
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "Perc_Prov"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 275)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 23)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Note"
        '
        'categoryComboBox
        '
        Me.categoryComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.categoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.categoryComboBox.FormattingEnabled = True
        Me.categoryComboBox.Location = New System.Drawing.Point(115, 60)
        Me.categoryComboBox.Name = "ComboBoxEx1"
        Me.categoryComboBox.NotNull = True
        Me.categoryComboBox.PrimaryKey = True
        Me.categoryComboBox.SearchKey = True
        Me.categoryComboBox.Size = New System.Drawing.Size(270, 21)
        Me.categoryComboBox.TabIndex = 3
        Me.categoryComboBox.Tag = ""
        '
        'refreshButton
        '
        Me.refreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.refreshButton.Location = New System.Drawing.Point(101, 431)
        Me.refreshButton.Name = "RefreshButton"
        Me.refreshButton.Size = New System.Drawing.Size(140, 23)
        Me.refreshButton.TabIndex = 7
        Me.refreshButton.Text = "Ricarica tabelle "
        Me.refreshButton.UseVisualStyleBackColor = True
        '
        'TableEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.refreshButton)
        Me.Name = "Frm002"
        Me.Text = "Maggiorazioni"
        Me.Controls.SetChildIndex(Me.refreshButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.filterGroupBox.ResumeLayout(False)
        Me.filterGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents filterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents categoryComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents groupComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents quantityNumberBox As Digital.Controls.NumberBox
    Friend WithEvents unitComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents activeCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents refreshButton As System.Windows.Forms.Button
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx

End Class
