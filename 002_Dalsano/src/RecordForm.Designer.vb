<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordForm
    Inherits Digital.Forms.FrmGraphics

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TopGroup = New System.Windows.Forms.GroupBox
        Me.StartDateBox = New DateTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.PrimaryDropDown = New Digital.Controls.DropDownEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.SecondaryDropDown = New Digital.Controls.DropDownEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StatusComboBox = New Digital.Controls.ComboBoxEx
        Me.SubjectComboBox = New Digital.Controls.ComboBoxEx
        Me.CategoryComboBox = New Digital.Controls.ComboBoxEx
        Me.GroupComboBox = New Digital.Controls.ComboBoxEx
        Me.ResultsGrid = New System.Windows.Forms.DataGridView
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.FindButton = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBoxEx8 = New Digital.Controls.TextBoxEx
        Me.Label29 = New System.Windows.Forms.Label
        Me.DocumentComboBox = New Digital.Controls.ComboBoxEx
        Me.AddDocumentButton = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.PeopleButton = New System.Windows.Forms.Button
        Me.ExpiryDateBox = New DateTextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.AmountBox = New Digital.Controls.NumberBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.EndDateBox = New DateTextBox
        Me.BirthDateBox = New DateTextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ReceivedDateBox = New DateTextBox
        Me.CountBox = New Digital.Controls.NumberBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.QuantityBox = New Digital.Controls.NumberBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ShiftComboBox = New Digital.Controls.ComboBoxEx
        Me.Label14 = New System.Windows.Forms.Label
        Me.LevelComboBox = New Digital.Controls.ComboBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.ClassComboBox = New Digital.Controls.ComboBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.ModeComboBox = New Digital.Controls.ComboBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NewRecordButton = New System.Windows.Forms.Button
        Me.ActionsGroup = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.SearchDateBox = New DateTextBox
        Me.SearchEndDateBox = New DateTextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.NewDocumentButton = New System.Windows.Forms.Button
        Me.ExportButton = New System.Windows.Forms.Button
        Me.TopGroup.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        Me.ActionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070074712)
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 445)
        Me.GraphicLabel2.TabIndex = 4
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 464)
        Me.ExitButton.TabIndex = 9
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 464)
        Me.OkButton.TabIndex = 8
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 464)
        Me.GuideButton.TabIndex = 5
        '
        'TopGroup
        '
        Me.TopGroup.Controls.Add(Me.StartDateBox)
        Me.TopGroup.Controls.Add(Me.Label21)
        Me.TopGroup.Controls.Add(Me.TextBoxEx5)
        Me.TopGroup.Controls.Add(Me.Label6)
        Me.TopGroup.Controls.Add(Me.TextBoxEx4)
        Me.TopGroup.Controls.Add(Me.Label5)
        Me.TopGroup.Controls.Add(Me.TextBoxEx3)
        Me.TopGroup.Controls.Add(Me.PrimaryDropDown)
        Me.TopGroup.Controls.Add(Me.Label4)
        Me.TopGroup.Controls.Add(Me.SecondaryDropDown)
        Me.TopGroup.Controls.Add(Me.Label1)
        Me.TopGroup.Controls.Add(Me.TextBoxEx2)
        Me.TopGroup.Controls.Add(Me.TextBoxEx1)
        Me.TopGroup.Controls.Add(Me.Label3)
        Me.TopGroup.Controls.Add(Me.Label9)
        Me.TopGroup.Controls.Add(Me.Label2)
        Me.TopGroup.Location = New System.Drawing.Point(10, 18)
        Me.TopGroup.Name = StringTable.Resolve(-1070168893)
        Me.TopGroup.Size = New System.Drawing.Size(743, 102)
        Me.TopGroup.TabIndex = 1
        Me.TopGroup.TabStop = False
        Me.TopGroup.Text = StringTable.Resolve(-1070165136)
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(487, 33)
        Me.StartDateBox.Name = StringTable.Resolve(-1070169790)
        Me.StartDateBox.SetAutoFormat(False)
        Me.StartDateBox.Size = New System.Drawing.Size(75, 20)
        Me.StartDateBox.TabIndex = 7
        Me.StartDateBox.Tag = StringTable.Resolve(-1070170998)
        Me.StartDateBox.SetDate(String.Empty)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(520, 57)
        Me.Label21.Name = StringTable.Resolve(-1070119677)
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 11
        Me.Label21.Tag = ""
        Me.Label21.Text = StringTable.Resolve(-1070120505)
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.BackColor = System.Drawing.Color.OldLace
        Me.TextBoxEx5.Location = New System.Drawing.Point(523, 73)
        Me.TextBoxEx5.MaxLength = 12
        Me.TextBoxEx5.Name = StringTable.Resolve(-1070106013)
        Me.TextBoxEx5.NotNull = True
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(90, 20)
        Me.TextBoxEx5.TabIndex = 15
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = StringTable.Resolve(-1070159071)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 57)
        Me.Label6.Name = StringTable.Resolve(-1070168305)
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Tag = ""
        Me.Label6.Text = StringTable.Resolve(-1070119449)
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(8, 73)
        Me.TextBoxEx4.MaxLength = 16
        Me.TextBoxEx4.Name = StringTable.Resolve(-1070120679)
        Me.TextBoxEx4.NotNull = True
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = True
        Me.TextBoxEx4.Size = New System.Drawing.Size(131, 20)
        Me.TextBoxEx4.TabIndex = 12
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = StringTable.Resolve(-1070170908)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(348, 57)
        Me.Label5.Name = StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Tag = ""
        Me.Label5.Text = StringTable.Resolve(-1070119894)
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(351, 73)
        Me.TextBoxEx3.MaxLength = 45
        Me.TextBoxEx3.Name = StringTable.Resolve(-1070119835)
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = True
        Me.TextBoxEx3.Size = New System.Drawing.Size(166, 20)
        Me.TextBoxEx3.TabIndex = 14
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = StringTable.Resolve(-1070161209)
        '
        'PrimaryDropDown
        '
        Me.PrimaryDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Alphanumeric
        Me.PrimaryDropDown.DisplayMember = StringTable.Resolve(-1070180115)
        Me.PrimaryDropDown.FormattingEnabled = True
        Me.PrimaryDropDown.Location = New System.Drawing.Point(145, 73)
        Me.PrimaryDropDown.LookupMember = StringTable.Resolve(-1070180115)
        Me.PrimaryDropDown.MinSearchLength = 1
        Me.PrimaryDropDown.Name = StringTable.Resolve(-1070105760)
        Me.PrimaryDropDown.NotNull = True
        Me.PrimaryDropDown.PrimaryKey = False
        Me.PrimaryDropDown.SearchKey = True
        Me.PrimaryDropDown.Size = New System.Drawing.Size(200, 21)
        Me.PrimaryDropDown.TabIndex = 13
        Me.PrimaryDropDown.TableName = StringTable.Resolve(-1070173659)
        Me.PrimaryDropDown.Tag = StringTable.Resolve(-1070106492)
        Me.PrimaryDropDown.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(142, 57)
        Me.Label4.Name = StringTable.Resolve(-1070168149)
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Tag = ""
        Me.Label4.Text = StringTable.Resolve(-1070106445)
        '
        'SecondaryDropDown
        '
        Me.SecondaryDropDown.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Alphanumeric
        Me.SecondaryDropDown.DisplayMember = StringTable.Resolve(-1070180115)
        Me.SecondaryDropDown.FormattingEnabled = True
        Me.SecondaryDropDown.Location = New System.Drawing.Point(281, 33)
        Me.SecondaryDropDown.LookupMember = StringTable.Resolve(-1070180115)
        Me.SecondaryDropDown.MinSearchLength = 1
        Me.SecondaryDropDown.Name = StringTable.Resolve(-1070105778)
        Me.SecondaryDropDown.NotNull = True
        Me.SecondaryDropDown.PrimaryKey = False
        Me.SecondaryDropDown.SearchKey = True
        Me.SecondaryDropDown.Size = New System.Drawing.Size(200, 21)
        Me.SecondaryDropDown.TabIndex = 6
        Me.SecondaryDropDown.TableName = StringTable.Resolve(-1070173659)
        Me.SecondaryDropDown.Tag = StringTable.Resolve(-1070106403)
        Me.SecondaryDropDown.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(142, 17)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = ""
        Me.Label1.Text = StringTable.Resolve(-1070120563)
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(145, 33)
        Me.TextBoxEx2.MaxLength = 45
        Me.TextBoxEx2.Name = StringTable.Resolve(-1070120488)
        Me.TextBoxEx2.NotNull = True
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = True
        Me.TextBoxEx2.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxEx2.TabIndex = 5
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = StringTable.Resolve(-1070161204)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(9, 33)
        Me.TextBoxEx1.MaxLength = 45
        Me.TextBoxEx1.Name = StringTable.Resolve(-1070120694)
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxEx1.TabIndex = 4
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = StringTable.Resolve(-1070161186)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(278, 17)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = ""
        Me.Label3.Text = StringTable.Resolve(-1070106420)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 17)
        Me.Label9.Name = StringTable.Resolve(-1070168515)
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = ""
        Me.Label9.Text = StringTable.Resolve(-1070120636)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(484, 17)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Tag = ""
        Me.Label2.Text = StringTable.Resolve(-1070119207)
        '
        'StatusComboBox
        '
        Me.StatusComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.StatusComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.StatusComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusComboBox.FormattingEnabled = True
        Me.StatusComboBox.Location = New System.Drawing.Point(9, 33)
        Me.StatusComboBox.Name = StringTable.Resolve(-1070170021)
        Me.StatusComboBox.NotNull = False
        Me.StatusComboBox.PrimaryKey = False
        Me.StatusComboBox.SearchKey = True
        Me.StatusComboBox.Size = New System.Drawing.Size(110, 21)
        Me.StatusComboBox.TabIndex = 6
        Me.StatusComboBox.Tag = StringTable.Resolve(-1070183325)
        Me.StatusComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'SubjectComboBox
        '
        Me.SubjectComboBox.BackColor = System.Drawing.SystemColors.Window
        Me.SubjectComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.SubjectComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.SubjectComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SubjectComboBox.FormattingEnabled = True
        Me.SubjectComboBox.Location = New System.Drawing.Point(553, 77)
        Me.SubjectComboBox.Name = StringTable.Resolve(-1070074718)
        Me.SubjectComboBox.NotNull = False
        Me.SubjectComboBox.PrimaryKey = False
        Me.SubjectComboBox.SearchKey = False
        Me.SubjectComboBox.Size = New System.Drawing.Size(110, 21)
        Me.SubjectComboBox.TabIndex = 22
        Me.SubjectComboBox.Tag = ""
        Me.SubjectComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.CategoryComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(9, 77)
        Me.CategoryComboBox.Name = StringTable.Resolve(-1070168179)
        Me.CategoryComboBox.NotNull = False
        Me.CategoryComboBox.PrimaryKey = False
        Me.CategoryComboBox.SearchKey = False
        Me.CategoryComboBox.Size = New System.Drawing.Size(110, 21)
        Me.CategoryComboBox.TabIndex = 18
        Me.CategoryComboBox.Tag = ""
        Me.CategoryComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'GroupComboBox
        '
        Me.GroupComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.GroupComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.GroupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupComboBox.FormattingEnabled = True
        Me.GroupComboBox.Location = New System.Drawing.Point(125, 33)
        Me.GroupComboBox.Name = StringTable.Resolve(-1070169746)
        Me.GroupComboBox.NotNull = False
        Me.GroupComboBox.PrimaryKey = False
        Me.GroupComboBox.SearchKey = True
        Me.GroupComboBox.Size = New System.Drawing.Size(150, 21)
        Me.GroupComboBox.TabIndex = 7
        Me.GroupComboBox.Tag = StringTable.Resolve(-1070183518)
        Me.GroupComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultsGrid.ColumnHeadersVisible = False
        Me.ResultsGrid.Location = New System.Drawing.Point(9, 134)
        Me.ResultsGrid.Name = StringTable.Resolve(-1070113687)
        Me.ResultsGrid.ReadOnly = True
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultsGrid.Size = New System.Drawing.Size(488, 75)
        Me.ResultsGrid.TabIndex = 28
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.FindButton)
        Me.DetailsGroup.Controls.Add(Me.Label30)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx8)
        Me.DetailsGroup.Controls.Add(Me.Label29)
        Me.DetailsGroup.Controls.Add(Me.DocumentComboBox)
        Me.DetailsGroup.Controls.Add(Me.AddDocumentButton)
        Me.DetailsGroup.Controls.Add(Me.Label19)
        Me.DetailsGroup.Controls.Add(Me.PeopleButton)
        Me.DetailsGroup.Controls.Add(Me.ExpiryDateBox)
        Me.DetailsGroup.Controls.Add(Me.Label24)
        Me.DetailsGroup.Controls.Add(Me.AmountBox)
        Me.DetailsGroup.Controls.Add(Me.Label23)
        Me.DetailsGroup.Controls.Add(Me.EndDateBox)
        Me.DetailsGroup.Controls.Add(Me.BirthDateBox)
        Me.DetailsGroup.Controls.Add(Me.Label22)
        Me.DetailsGroup.Controls.Add(Me.ReceivedDateBox)
        Me.DetailsGroup.Controls.Add(Me.CountBox)
        Me.DetailsGroup.Controls.Add(Me.Label20)
        Me.DetailsGroup.Controls.Add(Me.ResultsGrid)
        Me.DetailsGroup.Controls.Add(Me.Label18)
        Me.DetailsGroup.Controls.Add(Me.QuantityBox)
        Me.DetailsGroup.Controls.Add(Me.Label17)
        Me.DetailsGroup.Controls.Add(Me.Label16)
        Me.DetailsGroup.Controls.Add(Me.Label15)
        Me.DetailsGroup.Controls.Add(Me.ShiftComboBox)
        Me.DetailsGroup.Controls.Add(Me.Label14)
        Me.DetailsGroup.Controls.Add(Me.LevelComboBox)
        Me.DetailsGroup.Controls.Add(Me.Label13)
        Me.DetailsGroup.Controls.Add(Me.ClassComboBox)
        Me.DetailsGroup.Controls.Add(Me.Label12)
        Me.DetailsGroup.Controls.Add(Me.ModeComboBox)
        Me.DetailsGroup.Controls.Add(Me.SubjectComboBox)
        Me.DetailsGroup.Controls.Add(Me.Label11)
        Me.DetailsGroup.Controls.Add(Me.Label10)
        Me.DetailsGroup.Controls.Add(Me.Label8)
        Me.DetailsGroup.Controls.Add(Me.Label7)
        Me.DetailsGroup.Controls.Add(Me.StatusComboBox)
        Me.DetailsGroup.Controls.Add(Me.CategoryComboBox)
        Me.DetailsGroup.Controls.Add(Me.GroupComboBox)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 126)
        Me.DetailsGroup.Name = StringTable.Resolve(-1070168106)
        Me.DetailsGroup.Size = New System.Drawing.Size(743, 245)
        Me.DetailsGroup.TabIndex = 2
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = StringTable.Resolve(-1070165867)
        '
        'FindButton
        '
        Me.FindButton.Enabled = False
        Me.FindButton.Image = ImageResources.GetImage05()
        Me.FindButton.Location = New System.Drawing.Point(697, 104)
        Me.FindButton.Name = StringTable.Resolve(-1070113138)
        Me.FindButton.Size = New System.Drawing.Size(32, 24)
        Me.FindButton.TabIndex = 27
        Me.FindButton.UseVisualStyleBackColor = True
        Me.FindButton.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 219)
        Me.Label30.Name = StringTable.Resolve(-1070074670)
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.TabIndex = 36
        Me.Label30.Tag = ""
        Me.Label30.Text = StringTable.Resolve(-1070168260)
        '
        'TextBoxEx8
        '
        Me.TextBoxEx8.Location = New System.Drawing.Point(42, 216)
        Me.TextBoxEx8.MaxLength = 245
        Me.TextBoxEx8.Name = StringTable.Resolve(-1070119682)
        Me.TextBoxEx8.NotNull = True
        Me.TextBoxEx8.PrimaryKey = False
        Me.TextBoxEx8.SearchKey = False
        Me.TextBoxEx8.Size = New System.Drawing.Size(455, 20)
        Me.TextBoxEx8.TabIndex = 37
        Me.TextBoxEx8.Table = Nothing
        Me.TextBoxEx8.Tag = StringTable.Resolve(-1070183767)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(500, 109)
        Me.Label29.Name = StringTable.Resolve(-1070105837)
        Me.Label29.Size = New System.Drawing.Size(170, 13)
        Me.Label29.TabIndex = 26
        Me.Label29.Tag = ""
        Me.Label29.Text = StringTable.Resolve(-1070074688)
        '
        'DocumentComboBox
        '
        Me.DocumentComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.DocumentComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.DocumentComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DocumentComboBox.FormattingEnabled = True
        Me.DocumentComboBox.Location = New System.Drawing.Point(503, 125)
        Me.DocumentComboBox.Name = StringTable.Resolve(-1070074649)
        Me.DocumentComboBox.NotNull = False
        Me.DocumentComboBox.PrimaryKey = False
        Me.DocumentComboBox.SearchKey = False
        Me.DocumentComboBox.Size = New System.Drawing.Size(143, 21)
        Me.DocumentComboBox.TabIndex = 29
        Me.DocumentComboBox.Tag = StringTable.Resolve(-1070183226)
        Me.DocumentComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'AddDocumentButton
        '
        Me.AddDocumentButton.Enabled = False
        Me.AddDocumentButton.Location = New System.Drawing.Point(503, 213)
        Me.AddDocumentButton.Name = StringTable.Resolve(-1070074089)
        Me.AddDocumentButton.Size = New System.Drawing.Size(226, 24)
        Me.AddDocumentButton.TabIndex = 38
        Me.AddDocumentButton.Text = StringTable.Resolve(-1070074054)
        Me.AddDocumentButton.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 109)
        Me.Label19.Name = StringTable.Resolve(-1070126567)
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 24
        Me.Label19.Tag = ""
        Me.Label19.Text = StringTable.Resolve(-1070074074)
        '
        'PeopleButton
        '
        Me.PeopleButton.Enabled = False
        Me.PeopleButton.Location = New System.Drawing.Point(125, 104)
        Me.PeopleButton.Name = StringTable.Resolve(-1070074035)
        Me.PeopleButton.Size = New System.Drawing.Size(372, 24)
        Me.PeopleButton.TabIndex = 25
        Me.PeopleButton.Text = StringTable.Resolve(-1070074000)
        Me.PeopleButton.UseVisualStyleBackColor = True
        '
        'ExpiryDateBox
        '
        Me.ExpiryDateBox.BackColor = System.Drawing.Color.OldLace
        Me.ExpiryDateBox.Location = New System.Drawing.Point(553, 33)
        Me.ExpiryDateBox.Name = StringTable.Resolve(-1070168387)
        Me.ExpiryDateBox.SetAutoFormat(False)
        Me.ExpiryDateBox.Size = New System.Drawing.Size(75, 20)
        Me.ExpiryDateBox.TabIndex = 11
        Me.ExpiryDateBox.Tag = StringTable.Resolve(-1070183883)
        Me.ExpiryDateBox.SetDate(String.Empty)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(550, 16)
        Me.Label24.Name = StringTable.Resolve(-1070123682)
        Me.Label24.Size = New System.Drawing.Size(82, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Tag = ""
        Me.Label24.Text = StringTable.Resolve(-1070073979)
        '
        'AmountBox
        '
        Me.AmountBox.AllowNegative = False
        Me.AmountBox.AutoIncrement = False
        Me.AmountBox.BackColor = System.Drawing.Color.OldLace
        Me.AmountBox.DecimalLength = 0
        Me.AmountBox.FormatThousand = False
        Me.AmountBox.IntegerLength = 0
        Me.AmountBox.Location = New System.Drawing.Point(470, 33)
        Me.AmountBox.Multiline = True
        Me.AmountBox.Name = StringTable.Resolve(-1070123633)
        Me.AmountBox.NotNull = True
        Me.AmountBox.Number = 0
        Me.AmountBox.PrimaryKey = False
        Me.AmountBox.SearchKey = False
        Me.AmountBox.Size = New System.Drawing.Size(55, 20)
        Me.AmountBox.TabIndex = 10
        Me.AmountBox.Table = Nothing
        Me.AmountBox.Tag = StringTable.Resolve(-1070183934)
        Me.AmountBox.Text = StringTable.Resolve(-1070177876)
        Me.AmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountBox.Value = StringTable.Resolve(-1070177876)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(467, 16)
        Me.Label23.Name = StringTable.Resolve(-1070169698)
        Me.Label23.Size = New System.Drawing.Size(70, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Tag = ""
        Me.Label23.Text = StringTable.Resolve(-1070073941)
        '
        'EndDateBox
        '
        Me.EndDateBox.BackColor = System.Drawing.Color.OldLace
        Me.EndDateBox.Location = New System.Drawing.Point(564, 165)
        Me.EndDateBox.Name = StringTable.Resolve(-1070113630)
        Me.EndDateBox.SetAutoFormat(False)
        Me.EndDateBox.Size = New System.Drawing.Size(75, 20)
        Me.EndDateBox.TabIndex = 34
        Me.EndDateBox.Tag = StringTable.Resolve(-1070183780)
        Me.EndDateBox.SetDate(String.Empty)
        '
        'BirthDateBox
        '
        Me.BirthDateBox.Location = New System.Drawing.Point(376, 33)
        Me.BirthDateBox.Name = StringTable.Resolve(-1070168356)
        Me.BirthDateBox.SetAutoFormat(False)
        Me.BirthDateBox.Size = New System.Drawing.Size(75, 20)
        Me.BirthDateBox.TabIndex = 9
        Me.BirthDateBox.Tag = StringTable.Resolve(-1070183457)
        Me.BirthDateBox.SetDate(String.Empty)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(642, 150)
        Me.Label22.Name = StringTable.Resolve(-1070106031)
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 32
        Me.Label22.Tag = ""
        Me.Label22.Text = StringTable.Resolve(-1070128555)
        '
        'ReceivedDateBox
        '
        Me.ReceivedDateBox.Location = New System.Drawing.Point(281, 33)
        Me.ReceivedDateBox.Name = StringTable.Resolve(-1070169837)
        Me.ReceivedDateBox.SetAutoFormat(False)
        Me.ReceivedDateBox.Size = New System.Drawing.Size(75, 20)
        Me.ReceivedDateBox.TabIndex = 8
        Me.ReceivedDateBox.Tag = StringTable.Resolve(-1070183484)
        Me.ReceivedDateBox.SetDate(String.Empty)
        '
        'CountBox
        '
        Me.CountBox.AllowNegative = False
        Me.CountBox.AutoIncrement = False
        Me.CountBox.BackColor = System.Drawing.Color.OldLace
        Me.CountBox.DecimalLength = 0
        Me.CountBox.FormatThousand = False
        Me.CountBox.IntegerLength = 0
        Me.CountBox.Location = New System.Drawing.Point(645, 165)
        Me.CountBox.Multiline = True
        Me.CountBox.Name = StringTable.Resolve(-1070169959)
        Me.CountBox.NotNull = True
        Me.CountBox.Number = 0
        Me.CountBox.PrimaryKey = False
        Me.CountBox.SearchKey = False
        Me.CountBox.Size = New System.Drawing.Size(55, 20)
        Me.CountBox.TabIndex = 35
        Me.CountBox.Table = Nothing
        Me.CountBox.Tag = StringTable.Resolve(-1070183807)
        Me.CountBox.Text = StringTable.Resolve(-1070177876)
        Me.CountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CountBox.Value = StringTable.Resolve(-1070177876)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(373, 17)
        Me.Label20.Name = StringTable.Resolve(-1070119593)
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Tag = ""
        Me.Label20.Text = StringTable.Resolve(-1070073889)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(561, 149)
        Me.Label18.Name = StringTable.Resolve(-1070105918)
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 31
        Me.Label18.Tag = ""
        Me.Label18.Text = StringTable.Resolve(-1070073916)
        '
        'QuantityBox
        '
        Me.QuantityBox.AllowNegative = False
        Me.QuantityBox.AutoIncrement = False
        Me.QuantityBox.BackColor = System.Drawing.Color.OldLace
        Me.QuantityBox.DecimalLength = 0
        Me.QuantityBox.FormatThousand = False
        Me.QuantityBox.IntegerLength = 0
        Me.QuantityBox.Location = New System.Drawing.Point(503, 165)
        Me.QuantityBox.Multiline = True
        Me.QuantityBox.Name = StringTable.Resolve(-1070113907)
        Me.QuantityBox.NotNull = True
        Me.QuantityBox.Number = 0
        Me.QuantityBox.PrimaryKey = False
        Me.QuantityBox.SearchKey = False
        Me.QuantityBox.Size = New System.Drawing.Size(55, 20)
        Me.QuantityBox.TabIndex = 33
        Me.QuantityBox.Table = Nothing
        Me.QuantityBox.Tag = StringTable.Resolve(-1070183832)
        Me.QuantityBox.Text = StringTable.Resolve(-1070177876)
        Me.QuantityBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.QuantityBox.Value = StringTable.Resolve(-1070177876)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(500, 149)
        Me.Label17.Name = StringTable.Resolve(-1070105982)
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Tag = ""
        Me.Label17.Text = StringTable.Resolve(-1070073880)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(666, 61)
        Me.Label16.Name = StringTable.Resolve(-1070119142)
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Tag = ""
        Me.Label16.Text = StringTable.Resolve(-1070074342)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(550, 61)
        Me.Label15.Name = StringTable.Resolve(-1070169772)
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Tag = ""
        Me.Label15.Text = StringTable.Resolve(-1070133416)
        '
        'ShiftComboBox
        '
        Me.ShiftComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ShiftComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ShiftComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShiftComboBox.FormattingEnabled = True
        Me.ShiftComboBox.Location = New System.Drawing.Point(669, 77)
        Me.ShiftComboBox.Name = StringTable.Resolve(-1070074355)
        Me.ShiftComboBox.NotNull = False
        Me.ShiftComboBox.PrimaryKey = False
        Me.ShiftComboBox.SearchKey = False
        Me.ShiftComboBox.Size = New System.Drawing.Size(60, 21)
        Me.ShiftComboBox.TabIndex = 23
        Me.ShiftComboBox.Tag = ""
        Me.ShiftComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(434, 61)
        Me.Label14.Name = StringTable.Resolve(-1070169816)
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Tag = ""
        Me.Label14.Text = StringTable.Resolve(-1070164326)
        '
        'LevelComboBox
        '
        Me.LevelComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.LevelComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.LevelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LevelComboBox.FormattingEnabled = True
        Me.LevelComboBox.Location = New System.Drawing.Point(437, 77)
        Me.LevelComboBox.Name = StringTable.Resolve(-1070074307)
        Me.LevelComboBox.NotNull = False
        Me.LevelComboBox.PrimaryKey = False
        Me.LevelComboBox.SearchKey = False
        Me.LevelComboBox.Size = New System.Drawing.Size(110, 21)
        Me.LevelComboBox.TabIndex = 21
        Me.LevelComboBox.Tag = ""
        Me.LevelComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(278, 61)
        Me.Label13.Name = StringTable.Resolve(-1070120503)
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Tag = ""
        Me.Label13.Text = StringTable.Resolve(-1070164290)
        '
        'ClassComboBox
        '
        Me.ClassComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ClassComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ClassComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClassComboBox.FormattingEnabled = True
        Me.ClassComboBox.Location = New System.Drawing.Point(281, 77)
        Me.ClassComboBox.Name = StringTable.Resolve(-1070168265)
        Me.ClassComboBox.NotNull = False
        Me.ClassComboBox.PrimaryKey = False
        Me.ClassComboBox.SearchKey = False
        Me.ClassComboBox.Size = New System.Drawing.Size(150, 21)
        Me.ClassComboBox.TabIndex = 20
        Me.ClassComboBox.Tag = ""
        Me.ClassComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(122, 61)
        Me.Label12.Name = StringTable.Resolve(-1070120534)
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Tag = ""
        Me.Label12.Text = StringTable.Resolve(-1070164410)
        '
        'ModeComboBox
        '
        Me.ModeComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ModeComboBox.DisplayMember = StringTable.Resolve(-1070180190)
        Me.ModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModeComboBox.FormattingEnabled = True
        Me.ModeComboBox.Location = New System.Drawing.Point(125, 77)
        Me.ModeComboBox.Name = StringTable.Resolve(-1070168206)
        Me.ModeComboBox.NotNull = False
        Me.ModeComboBox.PrimaryKey = False
        Me.ModeComboBox.SearchKey = False
        Me.ModeComboBox.Size = New System.Drawing.Size(150, 21)
        Me.ModeComboBox.TabIndex = 19
        Me.ModeComboBox.Tag = ""
        Me.ModeComboBox.ValueMember = StringTable.Resolve(-1070170979)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(278, 17)
        Me.Label11.Name = StringTable.Resolve(-1070124025)
        Me.Label11.Size = New System.Drawing.Size(89, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Tag = ""
        Me.Label11.Text = StringTable.Resolve(-1070074323)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(122, 17)
        Me.Label10.Name = StringTable.Resolve(-1070168559)
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Tag = ""
        Me.Label10.Text = StringTable.Resolve(-1070123913)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 61)
        Me.Label8.Name = StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Tag = ""
        Me.Label8.Text = StringTable.Resolve(-1070164442)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 17)
        Me.Label7.Name = StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(109, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Tag = ""
        Me.Label7.Text = StringTable.Resolve(-1070134272)
        '
        'NewRecordButton
        '
        Me.NewRecordButton.Enabled = False
        Me.NewRecordButton.Location = New System.Drawing.Point(520, 30)
        Me.NewRecordButton.Name = StringTable.Resolve(-1070074285)
        Me.NewRecordButton.Size = New System.Drawing.Size(209, 24)
        Me.NewRecordButton.TabIndex = 8
        Me.NewRecordButton.Text = StringTable.Resolve(-1070074301)
        Me.NewRecordButton.UseVisualStyleBackColor = True
        '
        'ActionsGroup
        '
        Me.ActionsGroup.Controls.Add(Me.Label28)
        Me.ActionsGroup.Controls.Add(Me.SearchDateBox)
        Me.ActionsGroup.Controls.Add(Me.SearchEndDateBox)
        Me.ActionsGroup.Controls.Add(Me.Label25)
        Me.ActionsGroup.Controls.Add(Me.TextBoxEx7)
        Me.ActionsGroup.Controls.Add(Me.TextBoxEx6)
        Me.ActionsGroup.Controls.Add(Me.Label26)
        Me.ActionsGroup.Controls.Add(Me.Label27)
        Me.ActionsGroup.Controls.Add(Me.NewRecordButton)
        Me.ActionsGroup.Location = New System.Drawing.Point(10, 377)
        Me.ActionsGroup.Name = StringTable.Resolve(-1070126586)
        Me.ActionsGroup.Size = New System.Drawing.Size(743, 60)
        Me.ActionsGroup.TabIndex = 3
        Me.ActionsGroup.TabStop = False
        Me.ActionsGroup.Text = StringTable.Resolve(-1070074215)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(426, 17)
        Me.Label28.Name = StringTable.Resolve(-1070106084)
        Me.Label28.Size = New System.Drawing.Size(71, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Tag = ""
        Me.Label28.Text = StringTable.Resolve(-1070074238)
        '
        'SearchDateBox
        '
        Me.SearchDateBox.Location = New System.Drawing.Point(422, 33)
        Me.SearchDateBox.Name = StringTable.Resolve(-1070126176)
        Me.SearchDateBox.SetAutoFormat(False)
        Me.SearchDateBox.Size = New System.Drawing.Size(75, 20)
        Me.SearchDateBox.TabIndex = 7
        Me.SearchDateBox.Tag = StringTable.Resolve(-1070154911)
        Me.SearchDateBox.SetDate(String.Empty)
        '
        'SearchEndDateBox
        '
        Me.SearchEndDateBox.Location = New System.Drawing.Point(341, 33)
        Me.SearchEndDateBox.Name = StringTable.Resolve(-1070126569)
        Me.SearchEndDateBox.SetAutoFormat(False)
        Me.SearchEndDateBox.Size = New System.Drawing.Size(75, 20)
        Me.SearchEndDateBox.TabIndex = 6
        Me.SearchEndDateBox.Tag = StringTable.Resolve(-1070170998)
        Me.SearchEndDateBox.SetDate(String.Empty)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(172, 17)
        Me.Label25.Name = StringTable.Resolve(-1070168222)
        Me.Label25.Size = New System.Drawing.Size(35, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Tag = ""
        Me.Label25.Text = StringTable.Resolve(-1070120563)
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(175, 33)
        Me.TextBoxEx7.MaxLength = 100
        Me.TextBoxEx7.Name = StringTable.Resolve(-1070120548)
        Me.TextBoxEx7.NotNull = True
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = True
        Me.TextBoxEx7.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxEx7.TabIndex = 5
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = StringTable.Resolve(-1070161204)
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(9, 33)
        Me.TextBoxEx6.MaxLength = 100
        Me.TextBoxEx6.Name = StringTable.Resolve(-1070120645)
        Me.TextBoxEx6.NotNull = True
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = True
        Me.TextBoxEx6.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxEx6.TabIndex = 4
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = StringTable.Resolve(-1070161186)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 17)
        Me.Label26.Name = StringTable.Resolve(-1070119447)
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Tag = ""
        Me.Label26.Text = StringTable.Resolve(-1070120636)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(338, 17)
        Me.Label27.Name = StringTable.Resolve(-1070119519)
        Me.Label27.Size = New System.Drawing.Size(80, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Tag = ""
        Me.Label27.Text = StringTable.Resolve(-1070119207)
        '
        'NewDocumentButton
        '
        Me.NewDocumentButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewDocumentButton.Image = ImageResources.GetImage14()
        Me.NewDocumentButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NewDocumentButton.Location = New System.Drawing.Point(185, 464)
        Me.NewDocumentButton.Name = StringTable.Resolve(-1070074186)
        Me.NewDocumentButton.Size = New System.Drawing.Size(276, 24)
        Me.NewDocumentButton.TabIndex = 6
        Me.NewDocumentButton.Text = StringTable.Resolve(-1070074151)
        Me.NewDocumentButton.UseVisualStyleBackColor = True
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.Image = ImageResources.GetImage14()
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(489, 464)
        Me.ExportButton.Name = StringTable.Resolve(-1070075965)
        Me.ExportButton.Size = New System.Drawing.Size(85, 24)
        Me.ExportButton.TabIndex = 7
        Me.ExportButton.Text = StringTable.Resolve(-1070074175)
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'RecordForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 490)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.NewDocumentButton)
        Me.Controls.Add(Me.TopGroup)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.ActionsGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070074114)
        Me.Text = StringTable.Resolve(-1070074133)
        Me.Controls.SetChildIndex(Me.ActionsGroup, 0)
        Me.Controls.SetChildIndex(Me.DetailsGroup, 0)
        Me.Controls.SetChildIndex(Me.TopGroup, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.NewDocumentButton, 0)
        Me.Controls.SetChildIndex(Me.ExportButton, 0)
        Me.TopGroup.ResumeLayout(False)
        Me.TopGroup.PerformLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.ActionsGroup.ResumeLayout(False)
        Me.ActionsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TopGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SubjectComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CategoryComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents GroupComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StatusComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents PrimaryDropDown As Digital.Controls.DropDownEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SecondaryDropDown As Digital.Controls.DropDownEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ModeComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LevelComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ClassComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents ShiftComboBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents QuantityBox As Digital.Controls.NumberBox
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CountBox As Digital.Controls.NumberBox
    Friend WithEvents NewRecordButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As DateTextBox
    Friend WithEvents EndDateBox As DateTextBox
    Friend WithEvents BirthDateBox As DateTextBox
    Friend WithEvents ReceivedDateBox As DateTextBox
    Friend WithEvents ExpiryDateBox As DateTextBox
    Private WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents AmountBox As Digital.Controls.NumberBox
    Private WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PeopleButton As System.Windows.Forms.Button
    Friend WithEvents ActionsGroup As System.Windows.Forms.GroupBox
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents SearchDateBox As DateTextBox
    Friend WithEvents SearchEndDateBox As DateTextBox
    Private WithEvents Label25 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Private WithEvents Label26 As System.Windows.Forms.Label
    Private WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NewDocumentButton As System.Windows.Forms.Button
    Friend WithEvents AddDocumentButton As System.Windows.Forms.Button
    Private WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents DocumentComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Private WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Private WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
End Class
