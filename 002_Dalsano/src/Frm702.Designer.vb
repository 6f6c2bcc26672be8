Imports Digital

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm702
    Inherits Digital.Forms.FrmBase

#Region " Codice generato da Progettazione Windows Form "

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    Friend WithEvents FirstLink As System.Windows.Forms.LinkLabel
    Friend WithEvents StartDate As Digital.Controls.DateBox
    Friend WithEvents EndDate As Digital.Controls.DateBox
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CreationDate As Digital.Controls.DateBox
    Private WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LookupLabel As Digital.Controls.LabelEx
    Friend WithEvents DescriptionLabel As Digital.Controls.LabelEx
    Friend WithEvents DocumentDropDown As Digital.Controls.DropDownEx
    Friend WithEvents RecordNumber As Digital.Controls.NumberBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PeopleDropDown As Digital.Controls.DropDownEx
    Friend WithEvents SecondLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ReportDate As Digital.Controls.DateBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MoveButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm702))
        Me.FirstLink = New System.Windows.Forms.LinkLabel
        Me.StartDate = New Digital.Controls.DateBox
        Me.EndDate = New Digital.Controls.DateBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.CreationDate = New Digital.Controls.DateBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PeopleDropDown = New Digital.Controls.DropDownEx
        Me.RecordNumber = New Digital.Controls.NumberBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DocumentDropDown = New Digital.Controls.DropDownEx
        Me.DescriptionLabel = New Digital.Controls.LabelEx
        Me.LookupLabel = New Digital.Controls.LabelEx
        Me.SecondLink = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.ReportDate = New Digital.Controls.DateBox
        Me.MoveButton = New System.Windows.Forms.Button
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
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ReportDate)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.SecondLink)
        Me.MainPanel.Controls.Add(Me.PeopleDropDown)
        Me.MainPanel.Controls.Add(Me.RecordNumber)
        Me.MainPanel.Controls.Add(Me.Label1)
        Me.MainPanel.Controls.Add(Me.EndDate)
        Me.MainPanel.Controls.Add(Me.Label17)
        Me.MainPanel.Controls.Add(Me.StartDate)
        Me.MainPanel.Controls.Add(Me.DocumentDropDown)
        Me.MainPanel.Controls.Add(Me.Label15)
        Me.MainPanel.Controls.Add(Me.CreationDate)
        Me.MainPanel.Controls.Add(Me.FirstLink)
        Me.MainPanel.Controls.Add(Me.DescriptionLabel)
        Me.MainPanel.Controls.Add(Me.LookupLabel)
        Me.MainPanel.Controls.Add(Me.Label16)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 4
        '
        'FirstLink
        '
        Me.FirstLink.AutoSize = True
        Me.FirstLink.Location = New System.Drawing.Point(25, 50)
        Me.FirstLink.Name = "LinkLabel1"
        Me.FirstLink.Size = New System.Drawing.Size(64, 13)
        Me.FirstLink.TabIndex = 2
        Me.FirstLink.TabStop = True
        Me.FirstLink.Tag = "OPERATOR"
        Me.FirstLink.Text = "Operatore"
        '
        'StartDate
        '
        Me.StartDate.DateValue = "27/06/2007"
        Me.StartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDate.Location = New System.Drawing.Point(135, 130)
        Me.StartDate.Name = "DateBox2"
        Me.StartDate.NotNull = False
        Me.StartDate.NumericValue = "19990101"
        Me.StartDate.PrimaryKey = False
        Me.StartDate.SearchKey = False
        Me.StartDate.Size = New System.Drawing.Size(100, 20)
        Me.StartDate.TabIndex = 9
        Me.StartDate.Tag = "DATAPRE"
        Me.StartDate.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'EndDate
        '
        Me.EndDate.DateValue = "27/06/2007"
        Me.EndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDate.Location = New System.Drawing.Point(370, 105)
        Me.EndDate.Name = "DateBox3"
        Me.EndDate.NotNull = False
        Me.EndDate.NumericValue = "19990101"
        Me.EndDate.PrimaryKey = False
        Me.EndDate.SearchKey = False
        Me.EndDate.Size = New System.Drawing.Size(100, 20)
        Me.EndDate.TabIndex = 11
        Me.EndDate.Tag = "DATAASS"
        Me.EndDate.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Data Prevista"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(260, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Data Ass.An."
        '
        'CreationDate
        '
        Me.CreationDate.DateValue = "27/06/2007"
        Me.CreationDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CreationDate.Location = New System.Drawing.Point(370, 130)
        Me.CreationDate.Name = "DateBox4"
        Me.CreationDate.NotNull = False
        Me.CreationDate.NumericValue = "19990101"
        Me.CreationDate.PrimaryKey = False
        Me.CreationDate.SearchKey = False
        Me.CreationDate.Size = New System.Drawing.Size(100, 20)
        Me.CreationDate.TabIndex = 13
        Me.CreationDate.Tag = "DATACOMP"
        Me.CreationDate.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(260, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Data Compl"
        '
        'PeopleDropDown
        '
        Me.PeopleDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.PeopleDropDown.DisplayMember = "DESCRL"
        Me.PeopleDropDown.FormattingEnabled = True
        Me.PeopleDropDown.Location = New System.Drawing.Point(135, 75)
        Me.PeopleDropDown.LookupMember = "DESCRL"
        Me.PeopleDropDown.MinSearchLength = 1
        Me.PeopleDropDown.Name = "DropDown2"
        Me.PeopleDropDown.NotNull = True
        Me.PeopleDropDown.PrimaryKey = False
        Me.PeopleDropDown.SearchKey = False
        Me.PeopleDropDown.Size = New System.Drawing.Size(250, 21)
        Me.PeopleDropDown.TabIndex = 5
        Me.PeopleDropDown.TableName = "SGDTIPIND"
        Me.PeopleDropDown.Tag = "TYPEIND"
        Me.PeopleDropDown.ValueMember = "CODE"
        '
        'RecordNumber
        '
        Me.RecordNumber.AllowNegative = False
        Me.RecordNumber.AutoIncrement = False
        Me.RecordNumber.DecimalLength = 0
        Me.RecordNumber.FormatThousand = False
        Me.RecordNumber.IntegerLength = 0
        Me.RecordNumber.Location = New System.Drawing.Point(135, 20)
        Me.RecordNumber.Multiline = True
        Me.RecordNumber.Name = "NumberBox1"
        Me.RecordNumber.NotNull = True
        Me.RecordNumber.Number = 0.0R
        Me.RecordNumber.PrimaryKey = True
        Me.RecordNumber.SearchKey = False
        Me.RecordNumber.Size = New System.Drawing.Size(60, 20)
        Me.RecordNumber.TabIndex = 1
        Me.RecordNumber.Table = Nothing
        Me.RecordNumber.Tag = "CODE"
        Me.RecordNumber.Text = "0"
        Me.RecordNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RecordNumber.Value = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(25, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice"
        '
        'DocumentDropDown
        '
        Me.DocumentDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.DocumentDropDown.DisplayMember = "DESCRL"
        Me.DocumentDropDown.FormattingEnabled = True
        Me.DocumentDropDown.Location = New System.Drawing.Point(135, 45)
        Me.DocumentDropDown.LookupMember = "DESCRL"
        Me.DocumentDropDown.MinSearchLength = 1
        Me.DocumentDropDown.Name = "DropDown1"
        Me.DocumentDropDown.NotNull = True
        Me.DocumentDropDown.PrimaryKey = False
        Me.DocumentDropDown.SearchKey = False
        Me.DocumentDropDown.Size = New System.Drawing.Size(250, 21)
        Me.DocumentDropDown.TabIndex = 3
        Me.DocumentDropDown.TableName = "SGDOPERA"
        Me.DocumentDropDown.Tag = "OPERATOR"
        Me.DocumentDropDown.ValueMember = "CODE"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.BackColor = System.Drawing.Color.White
        Me.DescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescriptionLabel.Location = New System.Drawing.Point(135, 160)
        Me.DescriptionLabel.LookupCode = "PROTCIT"
        Me.DescriptionLabel.LookupValue = "CODE-PARENTDESCR1"
        Me.DescriptionLabel.Name = "Descr1"
        Me.DescriptionLabel.Size = New System.Drawing.Size(335, 181)
        Me.DescriptionLabel.TabIndex = 15
        Me.DescriptionLabel.Table = Nothing
        '
        'LookupLabel
        '
        Me.LookupLabel.AutoSize = True
        Me.LookupLabel.Location = New System.Drawing.Point(25, 165)
        Me.LookupLabel.LookupCode = "PROTCIT"
        Me.LookupLabel.LookupValue = "CODE-PARENTDESCR1"
        Me.LookupLabel.Name = "LabelEx2"
        Me.LookupLabel.Size = New System.Drawing.Size(52, 13)
        Me.LookupLabel.TabIndex = 14
        Me.LookupLabel.Table = Nothing
        Me.LookupLabel.Text = "Operato"
        '
        'SecondLink
        '
        Me.SecondLink.AutoSize = True
        Me.SecondLink.Location = New System.Drawing.Point(25, 80)
        Me.SecondLink.Name = "LinkLabel2"
        Me.SecondLink.Size = New System.Drawing.Size(45, 13)
        Me.SecondLink.TabIndex = 4
        Me.SecondLink.TabStop = True
        Me.SecondLink.Tag = "TYPEIND"
        Me.SecondLink.Text = "Destino"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Data Ricez"
        '
        'ReportDate
        '
        Me.ReportDate.DateValue = "27/06/2007"
        Me.ReportDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ReportDate.Location = New System.Drawing.Point(135, 105)
        Me.ReportDate.Name = "DateBox1"
        Me.ReportDate.NotNull = False
        Me.ReportDate.NumericValue = "19990101"
        Me.ReportDate.PrimaryKey = False
        Me.ReportDate.SearchKey = False
        Me.ReportDate.Size = New System.Drawing.Size(100, 20)
        Me.ReportDate.TabIndex = 7
        Me.ReportDate.Tag = "DATASAL"
        Me.ReportDate.Value = New Date(2007, 6, 28, 0, 0, 0, 0)
        '
        'MoveButton
        '
        Me.MoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MoveButton.Image = Global.Dalsano.ImageResources.GetImage37()
        Me.MoveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MoveButton.Location = New System.Drawing.Point(246, 430)
        Me.MoveButton.Name = "MoveButton"
        Me.MoveButton.Size = New System.Drawing.Size(188, 24)
        Me.MoveButton.TabIndex = 11
        Me.MoveButton.Text = "Sposta prot. ad altra persona"
        Me.MoveButton.UseVisualStyleBackColor = True
        '
        'Frm702
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.MoveButton)
        Me.Name = "Frm702"
        Me.Text = "Registro di dettaglio protocollo cartaceo DA ALTRO ARCHIVIO"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.MoveButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
