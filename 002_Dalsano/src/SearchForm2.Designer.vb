<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm2
    Inherits Digital.Forms.FrmGraphics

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchForm2))
        Me.OpenButton = New Digital.Controls.ButtonEx()
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ExcelButton = New Digital.Controls.ButtonEx()
        Me.TextBox4 = New Digital.Controls.TextBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox3 = New Digital.Controls.TextBoxEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateBox4 = New Digital.Controls.DateBox()
        Me.DateBox2 = New Digital.Controls.DateBox()
        Me.DateBox3 = New Digital.Controls.DateBox()
        Me.DateBox1 = New Digital.Controls.DateBox()
        Me.TextBox2 = New Digital.Controls.TextBoxEx()
        Me.TextBox1 = New Digital.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FindButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Tax Registrations"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        Me.OkButton.Visible = False
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Field = Nothing
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.ImageIndex = 1
        Me.OpenButton.ImageList = Me.Images
        Me.OpenButton.Location = New System.Drawing.Point(141, 340)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(120, 25)
        Me.OpenButton.TabIndex = 20
        Me.OpenButton.Tag = ""
        Me.OpenButton.Text = "Open Document"
        Me.ToolTips.SetToolTip(Me.OpenButton, "Open The Corresponding Document")
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "32_view.png")
        Me.Images.Images.SetKeyName(1, "Folder_Open.png")
        Me.Images.Images.SetKeyName(2, "32_file.png")
        Me.Images.Images.SetKeyName(3, "32_add.png")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.DateBox4)
        Me.GroupBox1.Controls.Add(Me.DateBox2)
        Me.GroupBox1.Controls.Add(Me.DateBox3)
        Me.GroupBox1.Controls.Add(Me.DateBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.OpenButton)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search Selection"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(13, 145)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 179)
        Me.Grid.TabIndex = 18
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.ImageIndex = 3
        Me.ExcelButton.ImageList = Me.Images
        Me.ExcelButton.Location = New System.Drawing.Point(271, 340)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 25)
        Me.ExcelButton.TabIndex = 21
        Me.ExcelButton.Tag = ""
        Me.ExcelButton.Text = "Send To Excel"
        Me.ToolTips.SetToolTip(Me.ExcelButton, "Send Result To Microsoft Excel")
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(465, 104)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.NotNull = False
        Me.TextBox4.PrimaryKey = False
        Me.TextBox4.SearchKey = False
        Me.TextBox4.Size = New System.Drawing.Size(210, 20)
        Me.TextBox4.TabIndex = 17
        Me.TextBox4.Table = Nothing
        Me.TextBox4.Tag = "Registration_Type"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(360, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Tag = ""
        Me.Label10.Text = "Registration:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(135, 104)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.NotNull = False
        Me.TextBox3.PrimaryKey = False
        Me.TextBox3.SearchKey = False
        Me.TextBox3.Size = New System.Drawing.Size(195, 20)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.Table = Nothing
        Me.TextBox3.Tag = "TaxPayerType"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Tag = ""
        Me.Label6.Text = "Taxpayer Type :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(565, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Tag = ""
        Me.Label9.Text = "Closing Date"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(565, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Tag = ""
        Me.Label8.Text = "Initial Date:"
        '
        'DateBox4
        '
        Me.DateBox4.DateValue = "2007/01/01"
        Me.DateBox4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox4.Location = New System.Drawing.Point(650, 50)
        Me.DateBox4.Name = "DateBox4"
        Me.DateBox4.NotNull = False
        Me.DateBox4.NumericValue = "20081231"
        Me.DateBox4.PrimaryKey = False
        Me.DateBox4.SearchKey = False
        Me.DateBox4.Size = New System.Drawing.Size(84, 20)
        Me.DateBox4.TabIndex = 11
        Me.DateBox4.Tag = "ClosingDate"
        Me.DateBox4.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox2
        '
        Me.DateBox2.DateValue = "2007/01/01"
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox2.Location = New System.Drawing.Point(650, 25)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = "20081231"
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(84, 20)
        Me.DateBox2.TabIndex = 5
        Me.DateBox2.Tag = "InitialDate"
        Me.DateBox2.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox3
        '
        Me.DateBox3.DateValue = "2007/01/01"
        Me.DateBox3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox3.Location = New System.Drawing.Point(465, 50)
        Me.DateBox3.Name = "DateBox3"
        Me.DateBox3.NotNull = False
        Me.DateBox3.NumericValue = "20081231"
        Me.DateBox3.PrimaryKey = False
        Me.DateBox3.SearchKey = False
        Me.DateBox3.Size = New System.Drawing.Size(86, 20)
        Me.DateBox3.TabIndex = 9
        Me.DateBox3.Tag = "Update_Date"
        Me.DateBox3.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'DateBox1
        '
        Me.DateBox1.DateValue = "2007/01/01"
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBox1.Location = New System.Drawing.Point(465, 25)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = "20081231"
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(86, 20)
        Me.DateBox1.TabIndex = 3
        Me.DateBox1.Tag = "Closing_Base_Date"
        Me.DateBox1.Value = New Date(2007, 7, 25, 0, 0, 0, 0)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(135, 78)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.NotNull = False
        Me.TextBox2.PrimaryKey = False
        Me.TextBox2.SearchKey = False
        Me.TextBox2.Size = New System.Drawing.Size(195, 20)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Table = Nothing
        Me.TextBox2.Tag = "TaxRegime"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(135, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = False
        Me.TextBox1.Size = New System.Drawing.Size(195, 20)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = "Tax_Regime_Type"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Tag = ""
        Me.Label7.Text = "Tax Regime  :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(360, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Tag = ""
        Me.Label5.Text = "Update Date:"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.ComboBox1.DisplayMember = "Tax_Description"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(135, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = False
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(195, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Tag = "TaxCharge"
        Me.ComboBox1.ValueMember = "Code_Value"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(360, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = ""
        Me.Label4.Text = "Tax Type:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Tag = ""
        Me.Label3.Text = "Tax Regime Type :"
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.ImageIndex = 0
        Me.FindButton.ImageList = Me.Images
        Me.FindButton.Location = New System.Drawing.Point(13, 340)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 19
        Me.FindButton.Text = "Consultation"
        Me.ToolTips.SetToolTip(Me.FindButton, "Search According To Selected Fields")
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = ""
        Me.Label1.Text = "Tax Charge:"
        '
        'SearchForm2
        '
        Me.AcceptButton = Me.FindButton
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm827"
        Me.Text = "Frm827"
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenButton As Digital.Controls.ButtonEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBox2 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateBox4 As Digital.Controls.DateBox
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As Digital.Controls.TextBoxEx
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
End Class
