<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditorForm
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
        Me.components = New System.ComponentModel.Container
        Me.MainSplitter = New System.Windows.Forms.SplitContainer
        Me.MapView = New MapLayerPanel
        Me.Label13 = New System.Windows.Forms.Label
        Me.SearchCombo = New Digital.Controls.ComboBoxEx
        Me.MapLabel = New System.Windows.Forms.Label
        Me.MapTitleLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StatusCombo = New Digital.Controls.ComboBoxEx
        Me.RemarkBox = New Digital.Controls.NumberBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ValueBox = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.NameBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.BranchCombo = New Digital.Controls.ComboBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.PeriodCombo = New Digital.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.TypeCombo = New Digital.Controls.ComboBoxEx
        Me.GroupCombo = New Digital.Controls.ComboBoxEx
        Me.CategoryCombo = New Digital.Controls.ComboBoxEx
        Me.FlagCombo = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CodeLabel = New System.Windows.Forms.Label
        Me.WarningLabel = New System.Windows.Forms.Label
        Me.MenuButton = New System.Windows.Forms.Button
        Me.ClearTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportListItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportDetailItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainSplitter.Panel1.SuspendLayout()
        Me.MainSplitter.Panel2.SuspendLayout()
        Me.MainSplitter.SuspendLayout()
        Me.PopupMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Códice"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 1
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 4
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 2
        '
        'MainSplitter
        '
        Me.MainSplitter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainSplitter.Location = New System.Drawing.Point(0, 20)
        Me.MainSplitter.Name = "MainSplitter"
        Me.MainSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'MainSplitter.Panel1
        '
        Me.MainSplitter.Panel1.Controls.Add(Me.MapView)
        '
        'MainSplitter.Panel2
        '
        Me.MainSplitter.Panel2.Controls.Add(Me.Label13)
        Me.MainSplitter.Panel2.Controls.Add(Me.SearchCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.MapLabel)
        Me.MainSplitter.Panel2.Controls.Add(Me.MapTitleLabel)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label2)
        Me.MainSplitter.Panel2.Controls.Add(Me.StatusCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.RemarkBox)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label12)
        Me.MainSplitter.Panel2.Controls.Add(Me.ValueBox)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label11)
        Me.MainSplitter.Panel2.Controls.Add(Me.NameBox)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label8)
        Me.MainSplitter.Panel2.Controls.Add(Me.BranchCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label6)
        Me.MainSplitter.Panel2.Controls.Add(Me.PeriodCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label5)
        Me.MainSplitter.Panel2.Controls.Add(Me.TypeCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.GroupCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.CategoryCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.FlagCombo)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label4)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label3)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label7)
        Me.MainSplitter.Panel2.Controls.Add(Me.Label9)
        Me.MainSplitter.Panel2.Controls.Add(Me.CodeLabel)
        Me.MainSplitter.Panel2.Controls.Add(Me.WarningLabel)
        Me.MainSplitter.Size = New System.Drawing.Size(760, 392)
        Me.MainSplitter.SplitterDistance = 220
        Me.MainSplitter.SplitterWidth = 6
        Me.MainSplitter.TabIndex = 1
        '
        'MapView
        '
        Me.MapView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MapView.SetEditBarVisible(False)
        Me.MapView.Location = New System.Drawing.Point(0, 0)
        Me.MapView.Name = "MapView"
        Me.MapView.Size = New System.Drawing.Size(760, 220)
        Me.MapView.TabIndex = 0
        Me.MapView.SetZoom(-1)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(120, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Tag = "str:77"
        Me.Label13.Text = "Código"
        '
        'SearchCombo
        '
        Me.SearchCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.SearchCombo.DisplayMember = "relief_name"
        Me.SearchCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchCombo.FormattingEnabled = True
        Me.SearchCombo.Location = New System.Drawing.Point(218, 12)
        Me.SearchCombo.Name = "SearchCombo"
        Me.SearchCombo.NotNull = False
        Me.SearchCombo.PrimaryKey = False
        Me.SearchCombo.SearchKey = False
        Me.SearchCombo.Size = New System.Drawing.Size(210, 21)
        Me.SearchCombo.TabIndex = 5
        Me.SearchCombo.Tag = "relief_name"
        Me.SearchCombo.ValueMember = "key"
        '
        'MapLabel
        '
        Me.MapLabel.BackColor = System.Drawing.Color.White
        Me.MapLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MapLabel.Location = New System.Drawing.Point(10, 93)
        Me.MapLabel.Name = "MapLabel"
        Me.MapLabel.Size = New System.Drawing.Size(79, 21)
        Me.MapLabel.TabIndex = 3
        Me.MapLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MapTitleLabel
        '
        Me.MapTitleLabel.AutoSize = True
        Me.MapTitleLabel.Location = New System.Drawing.Point(7, 69)
        Me.MapTitleLabel.Name = "MapTitleLabel"
        Me.MapTitleLabel.Size = New System.Drawing.Size(58, 13)
        Me.MapTitleLabel.TabIndex = 2
        Me.MapTitleLabel.Text = "Archivio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(440, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Tag = "str:77"
        Me.Label2.Text = "Oficina us"
        '
        'StatusCombo
        '
        Me.StatusCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.StatusCombo.DisplayMember = "bureau_name"
        Me.StatusCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusCombo.FormattingEnabled = True
        Me.StatusCombo.Location = New System.Drawing.Point(530, 66)
        Me.StatusCombo.Name = "StatusCombo"
        Me.StatusCombo.NotNull = False
        Me.StatusCombo.PrimaryKey = False
        Me.StatusCombo.SearchKey = False
        Me.StatusCombo.Size = New System.Drawing.Size(210, 21)
        Me.StatusCombo.TabIndex = 19
        Me.StatusCombo.Tag = "bureau_unit"
        Me.StatusCombo.ValueMember = "key"
        '
        'RemarkBox
        '
        Me.RemarkBox.AllowNegative = False
        Me.RemarkBox.AutoIncrement = False
        Me.RemarkBox.DecimalLength = 0
        Me.RemarkBox.FormatThousand = False
        Me.RemarkBox.IntegerLength = 0
        Me.RemarkBox.Location = New System.Drawing.Point(674, 120)
        Me.RemarkBox.Multiline = True
        Me.RemarkBox.Name = "RemarkBox"
        Me.RemarkBox.NotNull = False
        Me.RemarkBox.Number = 0
        Me.RemarkBox.PrimaryKey = False
        Me.RemarkBox.SearchKey = True
        Me.RemarkBox.Size = New System.Drawing.Size(66, 20)
        Me.RemarkBox.TabIndex = 25
        Me.RemarkBox.Table = Nothing
        Me.RemarkBox.Tag = "date:str:86"
        Me.RemarkBox.Text = "0"
        Me.RemarkBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RemarkBox.Value = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(610, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Tag = "str:77"
        Me.Label12.Text = "Contacto"
        '
        'ValueBox
        '
        Me.ValueBox.Location = New System.Drawing.Point(530, 120)
        Me.ValueBox.Name = "ValueBox"
        Me.ValueBox.Size = New System.Drawing.Size(50, 20)
        Me.ValueBox.TabIndex = 23
        Me.ValueBox.Tag = "bureau_contact"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(440, 123)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Tag = "str:77"
        Me.Label11.Text = "Cualq."
        '
        'NameBox
        '
        Me.NameBox.Location = New System.Drawing.Point(530, 94)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Size = New System.Drawing.Size(210, 20)
        Me.NameBox.TabIndex = 21
        Me.NameBox.Tag = "bureau_name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(440, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Tag = ""
        Me.Label8.Text = "Delegación"
        '
        'BranchCombo
        '
        Me.BranchCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.BranchCombo.DisplayMember = "bureau_name"
        Me.BranchCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BranchCombo.FormattingEnabled = True
        Me.BranchCombo.Location = New System.Drawing.Point(530, 39)
        Me.BranchCombo.Name = "BranchCombo"
        Me.BranchCombo.NotNull = False
        Me.BranchCombo.PrimaryKey = False
        Me.BranchCombo.SearchKey = False
        Me.BranchCombo.Size = New System.Drawing.Size(210, 21)
        Me.BranchCombo.TabIndex = 17
        Me.BranchCombo.Tag = "branch_code"
        Me.BranchCombo.ValueMember = "key"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(440, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Tag = "str:77"
        Me.Label6.Text = "Sucursal"
        '
        'PeriodCombo
        '
        Me.PeriodCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.PeriodCombo.DisplayMember = "bureau_name"
        Me.PeriodCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PeriodCombo.FormattingEnabled = True
        Me.PeriodCombo.Location = New System.Drawing.Point(218, 120)
        Me.PeriodCombo.Name = "PeriodCombo"
        Me.PeriodCombo.NotNull = False
        Me.PeriodCombo.PrimaryKey = False
        Me.PeriodCombo.SearchKey = False
        Me.PeriodCombo.Size = New System.Drawing.Size(210, 21)
        Me.PeriodCombo.TabIndex = 13
        Me.PeriodCombo.Tag = "capture_type"
        Me.PeriodCombo.ValueMember = "key"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(120, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Tag = "str:77"
        Me.Label5.Text = "Capture Type"
        '
        'TypeCombo
        '
        Me.TypeCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.TypeCombo.DisplayMember = "bureau_name"
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Location = New System.Drawing.Point(218, 93)
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.NotNull = False
        Me.TypeCombo.PrimaryKey = False
        Me.TypeCombo.SearchKey = False
        Me.TypeCombo.Size = New System.Drawing.Size(210, 21)
        Me.TypeCombo.TabIndex = 11
        Me.TypeCombo.Tag = "resp_name"
        Me.TypeCombo.ValueMember = "key"
        '
        'GroupCombo
        '
        Me.GroupCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.GroupCombo.DisplayMember = "bureau_name"
        Me.GroupCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupCombo.FormattingEnabled = True
        Me.GroupCombo.Location = New System.Drawing.Point(218, 66)
        Me.GroupCombo.Name = "GroupCombo"
        Me.GroupCombo.NotNull = False
        Me.GroupCombo.PrimaryKey = False
        Me.GroupCombo.SearchKey = False
        Me.GroupCombo.Size = New System.Drawing.Size(210, 21)
        Me.GroupCombo.TabIndex = 9
        Me.GroupCombo.Tag = "photo_name"
        Me.GroupCombo.ValueMember = "key"
        '
        'CategoryCombo
        '
        Me.CategoryCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.CategoryCombo.DisplayMember = "bureau_name"
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Location = New System.Drawing.Point(218, 39)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.NotNull = False
        Me.CategoryCombo.PrimaryKey = False
        Me.CategoryCombo.SearchKey = False
        Me.CategoryCombo.Size = New System.Drawing.Size(210, 21)
        Me.CategoryCombo.TabIndex = 7
        Me.CategoryCombo.Tag = "geo_edizone_name"
        Me.CategoryCombo.ValueMember = "key"
        '
        'FlagCombo
        '
        Me.FlagCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text
        Me.FlagCombo.DisplayMember = "bureau_name"
        Me.FlagCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlagCombo.FormattingEnabled = True
        Me.FlagCombo.Location = New System.Drawing.Point(530, 12)
        Me.FlagCombo.Name = "FlagCombo"
        Me.FlagCombo.NotNull = False
        Me.FlagCombo.PrimaryKey = False
        Me.FlagCombo.SearchKey = False
        Me.FlagCombo.Size = New System.Drawing.Size(210, 21)
        Me.FlagCombo.TabIndex = 15
        Me.FlagCombo.Tag = "altri_id"
        Me.FlagCombo.ValueMember = "key"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(120, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Tag = "str:77"
        Me.Label4.Text = "Edizione"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Tag = "str:77"
        Me.Label3.Text = "Rilevaz."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(120, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Tag = "str:77"
        Me.Label7.Text = "Zona geo."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(440, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Tag = "str:77"
        Me.Label9.Text = "Ident. altrui"
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.White
        Me.CodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodeLabel.Location = New System.Drawing.Point(10, 39)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(79, 21)
        Me.CodeLabel.TabIndex = 1
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(7, 15)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(40, 13)
        Me.WarningLabel.TabIndex = 0
        Me.WarningLabel.Text = "Relief"
        '
        'MenuButton
        '
        Me.MenuButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MenuButton.Image = ImageResources.GetImage28()
        Me.MenuButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MenuButton.Location = New System.Drawing.Point(218, 434)
        Me.MenuButton.Name = "MenuButton"
        Me.MenuButton.Size = New System.Drawing.Size(85, 24)
        Me.MenuButton.TabIndex = 3
        Me.MenuButton.Text = "Exportación"
        Me.MenuButton.UseVisualStyleBackColor = True
        '
        'ClearTimer
        '
        Me.ClearTimer.Interval = 3000
        '
        'PopupMenu
        '
        Me.PopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportListItem, Me.ExportDetailItem})
        Me.PopupMenu.Name = "PopupMenu"
        Me.PopupMenu.Size = New System.Drawing.Size(178, 48)
        '
        'ExportListItem
        '
        Me.ExportListItem.Name = "ExportListItem"
        Me.ExportListItem.Size = New System.Drawing.Size(177, 22)
        Me.ExportListItem.Tag = "1"
        Me.ExportListItem.Text = "Exportación Digi&tal"
        '
        'ExportDetailItem
        '
        Me.ExportDetailItem.Name = "ExportDetailItem"
        Me.ExportDetailItem.Size = New System.Drawing.Size(177, 22)
        Me.ExportDetailItem.Tag = "2"
        Me.ExportDetailItem.Text = "Exportación Datos"
        '
        'RecordEditorForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.MenuButton)
        Me.Controls.Add(Me.MainSplitter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RecordEditorForm"
        Me.PopupControl = Me.PopupMenu
        Me.Text = "Busca bureau"
        Me.Controls.SetChildIndex(Me.MainSplitter, 0)
        Me.Controls.SetChildIndex(Me.MenuButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.MainSplitter.Panel1.ResumeLayout(False)
        Me.MainSplitter.Panel2.ResumeLayout(False)
        Me.MainSplitter.Panel2.PerformLayout()
        Me.MainSplitter.ResumeLayout(False)
        Me.PopupMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MapView As MapLayerPanel
    Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents RemarkBox As Digital.Controls.NumberBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ValueBox As System.Windows.Forms.TextBox
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BranchCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PeriodCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TypeCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents GroupCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents CategoryCombo As Digital.Controls.ComboBoxEx
    Friend WithEvents FlagCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StatusCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MapLabel As System.Windows.Forms.Label
    Friend WithEvents MapTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ClearTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuButton As System.Windows.Forms.Button
    Friend WithEvents SearchCombo As Digital.Controls.ComboBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExportListItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDetailItem As System.Windows.Forms.ToolStripMenuItem
End Class
