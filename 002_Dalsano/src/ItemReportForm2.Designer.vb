<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemReportForm2
    Inherits Digital.Forms.FrmGraphics

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.FilterGroup = New System.Windows.Forms.GroupBox()
        Me.NumberBox1 = New System.Windows.Forms.NumericUpDown()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.ToBox = New Digital.Controls.NumberBox()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.CodeBox = New Digital.Controls.NumberBox()
        Me.CategoryBox = New Digital.Controls.ComboBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ExcelButton = New Digital.Controls.ButtonEx()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.NumberBox3 = New Digital.Controls.NumberBox()
        Me.StartLabel = New System.Windows.Forms.Label()
        Me.StartBox = New Digital.Controls.NumberBox()
        Me.YearLabel = New System.Windows.Forms.Label()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.ResultGrid = New System.Windows.Forms.DataGridView()
        Me.FindButton = New System.Windows.Forms.Button()
        Me.FilterGroup.SuspendLayout()
        CType(Me.NumberBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Lista pagamenti"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 4
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 3
        '
        'FilterGroup
        '
        Me.FilterGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroup.Controls.Add(Me.NumberBox1)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.ToBox)
        Me.FilterGroup.Controls.Add(Me.CodeLabel)
        Me.FilterGroup.Controls.Add(Me.CodeBox)
        Me.FilterGroup.Controls.Add(Me.CategoryBox)
        Me.FilterGroup.Controls.Add(Me.Label10)
        Me.FilterGroup.Controls.Add(Me.ExcelButton)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.NumberBox3)
        Me.FilterGroup.Controls.Add(Me.StartLabel)
        Me.FilterGroup.Controls.Add(Me.StartBox)
        Me.FilterGroup.Controls.Add(Me.YearLabel)
        Me.FilterGroup.Controls.Add(Me.NameBox)
        Me.FilterGroup.Controls.Add(Me.NameLabel)
        Me.FilterGroup.Controls.Add(Me.ResultGrid)
        Me.FilterGroup.Controls.Add(Me.FindButton)
        Me.FilterGroup.Location = New System.Drawing.Point(6, 26)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(749, 380)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.TabStop = False
        Me.FilterGroup.Text = "Cerca pagamenti"
        '
        'NumberBox1
        '
        Me.NumberBox1.Location = New System.Drawing.Point(455, 19)
        Me.NumberBox1.Maximum = New Decimal(New Integer() {2199, 0, 0, 0})
        Me.NumberBox1.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.Size = New System.Drawing.Size(54, 20)
        Me.NumberBox1.TabIndex = 3
        Me.NumberBox1.Value = New Decimal(New Integer() {1900, 0, 0, 0})
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(221, 75)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(50, 13)
        Me.ToLabel.TabIndex = 10
        Me.ToLabel.Text = "Allegata:"
        '
        'ToBox
        '
        Me.ToBox.AllowNegative = False
        Me.ToBox.AutoIncrement = False
        Me.ToBox.DecimalLength = 0
        Me.ToBox.FormatThousand = False
        Me.ToBox.IntegerLength = 0
        Me.ToBox.Location = New System.Drawing.Point(321, 72)
        Me.ToBox.Multiline = True
        Me.ToBox.Name = "ToBox"
        Me.ToBox.NotNull = False
        Me.ToBox.Number = 0
        Me.ToBox.PrimaryKey = False
        Me.ToBox.SearchKey = False
        Me.ToBox.Size = New System.Drawing.Size(54, 20)
        Me.ToBox.TabIndex = 11
        Me.ToBox.Table = Nothing
        Me.ToBox.Text = "0"
        Me.ToBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToBox.Value = "0"
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Location = New System.Drawing.Point(13, 75)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(57, 13)
        Me.CodeLabel.TabIndex = 8
        Me.CodeLabel.Text = "Da pagare:"
        '
        'CodeBox
        '
        Me.CodeBox.AllowNegative = False
        Me.CodeBox.AutoIncrement = False
        Me.CodeBox.DecimalLength = 0
        Me.CodeBox.FormatThousand = False
        Me.CodeBox.IntegerLength = 0
        Me.CodeBox.Location = New System.Drawing.Point(150, 72)
        Me.CodeBox.Multiline = True
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.NotNull = False
        Me.CodeBox.Number = 0
        Me.CodeBox.PrimaryKey = False
        Me.CodeBox.SearchKey = False
        Me.CodeBox.Size = New System.Drawing.Size(54, 20)
        Me.CodeBox.TabIndex = 9
        Me.CodeBox.Table = Nothing
        Me.CodeBox.Text = "0"
        Me.CodeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CodeBox.Value = "0"
        '
        'CategoryBox
        '
        Me.CategoryBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.CategoryBox.DisplayMember = "DESCRIPTION"
        Me.CategoryBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryBox.FormattingEnabled = True
        Me.CategoryBox.Location = New System.Drawing.Point(150, 98)
        Me.CategoryBox.Name = "CategoryBox"
        Me.CategoryBox.NotNull = False
        Me.CategoryBox.PrimaryKey = False
        Me.CategoryBox.SearchKey = False
        Me.CategoryBox.Size = New System.Drawing.Size(225, 21)
        Me.CategoryBox.TabIndex = 13
        Me.CategoryBox.Tag = "STATUS"
        Me.CategoryBox.ValueMember = "ODL_STATUS"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Tag = ""
        Me.Label10.Text = "Stato ordine:"
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(136, 345)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 25)
        Me.ExcelButton.TabIndex = 16
        Me.ExcelButton.Text = "Invia a Excel"
        Me.ExcelButton.UseVisualStyleBackColor = True
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(221, 49)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(72, 13)
        Me.FromLabel.TabIndex = 6
        Me.FromLabel.Text = "Da allegare:"
        '
        'NumberBox3
        '
        Me.NumberBox3.AllowNegative = False
        Me.NumberBox3.AutoIncrement = False
        Me.NumberBox3.DecimalLength = 0
        Me.NumberBox3.FormatThousand = False
        Me.NumberBox3.IntegerLength = 0
        Me.NumberBox3.Location = New System.Drawing.Point(321, 46)
        Me.NumberBox3.Multiline = True
        Me.NumberBox3.Name = "NumberBox3"
        Me.NumberBox3.NotNull = False
        Me.NumberBox3.Number = 0
        Me.NumberBox3.PrimaryKey = False
        Me.NumberBox3.SearchKey = False
        Me.NumberBox3.Size = New System.Drawing.Size(54, 20)
        Me.NumberBox3.TabIndex = 7
        Me.NumberBox3.Table = Nothing
        Me.NumberBox3.Text = "0"
        Me.NumberBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox3.Value = "0"
        '
        'StartLabel
        '
        Me.StartLabel.AutoSize = True
        Me.StartLabel.Location = New System.Drawing.Point(13, 49)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(79, 13)
        Me.StartLabel.TabIndex = 4
        Me.StartLabel.Text = "Da pagare IVA:"
        '
        'StartBox
        '
        Me.StartBox.AllowNegative = False
        Me.StartBox.AutoIncrement = False
        Me.StartBox.DecimalLength = 0
        Me.StartBox.FormatThousand = False
        Me.StartBox.IntegerLength = 0
        Me.StartBox.Location = New System.Drawing.Point(150, 46)
        Me.StartBox.Multiline = True
        Me.StartBox.Name = "StartBox"
        Me.StartBox.NotNull = False
        Me.StartBox.Number = 0
        Me.StartBox.PrimaryKey = False
        Me.StartBox.SearchKey = False
        Me.StartBox.Size = New System.Drawing.Size(54, 20)
        Me.StartBox.TabIndex = 5
        Me.StartBox.Table = Nothing
        Me.StartBox.Text = "0"
        Me.StartBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StartBox.Value = "0"
        '
        'YearLabel
        '
        Me.YearLabel.AutoSize = True
        Me.YearLabel.Location = New System.Drawing.Point(410, 22)
        Me.YearLabel.Name = "YearLabel"
        Me.YearLabel.Size = New System.Drawing.Size(32, 13)
        Me.YearLabel.TabIndex = 2
        Me.YearLabel.Text = "Anno:"
        '
        'NameBox
        '
        Me.NameBox.Location = New System.Drawing.Point(150, 19)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Size = New System.Drawing.Size(225, 20)
        Me.NameBox.TabIndex = 1
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(13, 22)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(115, 13)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "Codice o nome astwa:"
        '
        'ResultGrid
        '
        Me.ResultGrid.AllowUserToAddRows = False
        Me.ResultGrid.AllowUserToDeleteRows = False
        Me.ResultGrid.AllowUserToResizeRows = False
        Me.ResultGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultGrid.BackgroundColor = System.Drawing.Color.White
        Me.ResultGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ResultGrid.Location = New System.Drawing.Point(10, 130)
        Me.ResultGrid.MultiSelect = False
        Me.ResultGrid.Name = "ResultGrid"
        Me.ResultGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultGrid.Size = New System.Drawing.Size(723, 205)
        Me.ResultGrid.TabIndex = 14
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.Image = ImageResources.GetImage05()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.Location = New System.Drawing.Point(10, 345)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 15
        Me.FindButton.Text = "Cerca pagamenti"
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'ItemReportForm2
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.FilterGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ItemReportForm2"
        Me.Text = "Stato pagamenti delle fatture"
        Me.Controls.SetChildIndex(Me.FilterGroup, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.NumberBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents NumberBox3 As Digital.Controls.NumberBox
    Friend WithEvents StartLabel As System.Windows.Forms.Label
    Friend WithEvents StartBox As Digital.Controls.NumberBox
    Friend WithEvents YearLabel As System.Windows.Forms.Label
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ResultGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents CategoryBox As Digital.Controls.ComboBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents ToBox As Digital.Controls.NumberBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents CodeBox As Digital.Controls.NumberBox
    Friend WithEvents NumberBox1 As System.Windows.Forms.NumericUpDown
End Class
