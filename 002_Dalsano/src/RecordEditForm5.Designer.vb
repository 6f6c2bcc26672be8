<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm5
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm5))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx10 = New Digital.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxEx14 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBoxEx13 = New Digital.Controls.TextBoxEx
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBoxEx8 = New Digital.Controls.TextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(765, 354)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "Create.bmp")
        Me.Images.Images.SetKeyName(1, "Delete.bmp")
        Me.Images.Images.SetKeyName(2, "Find.bmp")
        Me.Images.Images.SetKeyName(3, "First.bmp")
        Me.Images.Images.SetKeyName(4, "Last.bmp")
        Me.Images.Images.SetKeyName(5, "New.bmp")
        Me.Images.Images.SetKeyName(6, "Next.bmp")
        Me.Images.Images.SetKeyName(7, "Open.bmp")
        Me.Images.Images.SetKeyName(8, "Previous.bmp")
        Me.Images.Images.SetKeyName(9, "Print.bmp")
        Me.Images.Images.SetKeyName(10, "Save.bmp")
        Me.Images.Images.SetKeyName(11, "SaveAs.bmp")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Dati Codifica"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 409)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.Size = New System.Drawing.Size(765, 354)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 429)
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 429)
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 429)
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Annotazioni"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 262)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(610, 20)
        Me.TextBoxEx1.TabIndex = 25
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Notes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx7)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx14)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx13)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx5)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx4)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 327)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Codifica"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.BYTE
        Me.ComboBox1.DisplayMember = "Description"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(115, 110)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = False
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(343, 21)
        Me.ComboBox1.TabIndex = 13
        Me.ComboBox1.Tag = "ParentCode"
        Me.ComboBox1.ValueMember = "Code"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Codifica"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 55)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = True
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(343, 20)
        Me.TextBoxEx2.TabIndex = 5
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "Description"
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(115, 232)
        Me.TextBoxEx7.Name = "TextBoxEx7"
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = False
        Me.TextBoxEx7.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxEx7.TabIndex = 23
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = "LinkName"
        '
        'TextBoxEx10
        '
        Me.TextBoxEx10.Location = New System.Drawing.Point(115, 173)
        Me.TextBoxEx10.Name = "TextBoxEx10"
        Me.TextBoxEx10.NotNull = False
        Me.TextBoxEx10.PrimaryKey = False
        Me.TextBoxEx10.SearchKey = False
        Me.TextBoxEx10.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxEx10.TabIndex = 19
        Me.TextBoxEx10.Table = Nothing
        Me.TextBoxEx10.Tag = "DefinitionLink"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Labl"
        '
        'TextBoxEx14
        '
        Me.TextBoxEx14.Location = New System.Drawing.Point(570, 81)
        Me.TextBoxEx14.Name = "TextBoxEx14"
        Me.TextBoxEx14.NotNull = True
        Me.TextBoxEx14.PrimaryKey = False
        Me.TextBoxEx14.SearchKey = False
        Me.TextBoxEx14.Size = New System.Drawing.Size(107, 20)
        Me.TextBoxEx14.TabIndex = 11
        Me.TextBoxEx14.Table = Nothing
        Me.TextBoxEx14.Tag = "Serial"
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(115, 205)
        Me.TextBoxEx6.Name = "TextBoxEx6"
        Me.TextBoxEx6.NotNull = False
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = False
        Me.TextBoxEx6.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxEx6.TabIndex = 21
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = "Parameter"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "File"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 176)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Link Def"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(470, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Serie"
        '
        'TextBoxEx13
        '
        Me.TextBoxEx13.Location = New System.Drawing.Point(570, 55)
        Me.TextBoxEx13.Name = "TextBoxEx13"
        Me.TextBoxEx13.NotNull = True
        Me.TextBoxEx13.PrimaryKey = False
        Me.TextBoxEx13.SearchKey = False
        Me.TextBoxEx13.Size = New System.Drawing.Size(107, 20)
        Me.TextBoxEx13.TabIndex = 7
        Me.TextBoxEx13.Table = Nothing
        Me.TextBoxEx13.Tag = "State"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(470, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Sign"
        '
        'TextBoxEx8
        '
        Me.TextBoxEx8.Location = New System.Drawing.Point(285, 25)
        Me.TextBoxEx8.Name = "TextBoxEx8"
        Me.TextBoxEx8.NotNull = True
        Me.TextBoxEx8.PrimaryKey = False
        Me.TextBoxEx8.SearchKey = False
        Me.TextBoxEx8.Size = New System.Drawing.Size(440, 20)
        Me.TextBoxEx8.TabIndex = 3
        Me.TextBoxEx8.Table = Nothing
        Me.TextBoxEx8.Tag = "Description"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(190, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Descrizione"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(285, 137)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx5.TabIndex = 17
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "Length"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(115, 137)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx4.TabIndex = 15
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "Width"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 85)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(343, 20)
        Me.TextBoxEx3.TabIndex = 9
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "Period"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Periodo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(238, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Length"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Dimensione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Segno"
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
        Me.NumberBox1.Tag = "Code"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'RecordEditForm5
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm112"
        Me.Text = "Dati Codifica"
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx14 As Digital.Controls.TextBoxEx
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx13 As Digital.Controls.TextBoxEx
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Private WithEvents Label3 As System.Windows.Forms.Label
End Class
