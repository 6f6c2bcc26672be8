Imports Digital

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MoneyBatchForm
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
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.MoneyListView = New Digital.Controls.ListViewEx
    Me.DateBox1 = New Digital.Controls.DateBox
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.DateBox2 = New Digital.Controls.DateBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.CreateButton = New Digital.Controls.ButtonEx
    Me.Label1 = New System.Windows.Forms.Label
    Me.Grid = New System.Windows.Forms.DataGridView
    Me.ToolTips = New ToolTip(Me.components)
    Me.GroupBox1.SuspendLayout()
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GraphicLabel1
    '
    Me.GraphicLabel1.TabIndex = 0
    Me.GraphicLabel1.Text = "CIMITERI"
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
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.MoneyListView)
    Me.GroupBox1.Controls.Add(Me.DateBox1)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.Label8)
    Me.GroupBox1.Controls.Add(Me.DateBox2)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.CreateButton)
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Controls.Add(Me.Grid)
    Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
    Me.GroupBox1.TabIndex = 1
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Creazione Concessioni"
    '
    'MoneyListView
    '
    Me.MoneyListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.MoneyListView.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Disable
    Me.MoneyListView.CheckBoxes = True
    Me.MoneyListView.FullRowSelect = True
    Me.MoneyListView.Location = New System.Drawing.Point(13, 249)
    Me.MoneyListView.Name = "ListViewEx1"
    Me.MoneyListView.Size = New System.Drawing.Size(509, 112)
    Me.MoneyListView.TabIndex = 3
    Me.MoneyListView.UseCompatibleStateImageBehavior = False
    Me.MoneyListView.View = System.Windows.Forms.View.Details
    '
    'DateBox1
    '
    Me.DateBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.DateBox1.CustomFormat = "yyyy"
    Me.DateBox1.DateValue = String.Empty
    Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.DateBox1.Location = New System.Drawing.Point(637, 245)
    Me.DateBox1.Name = "DateBox1"
    Me.DateBox1.NotNull = True
    Me.DateBox1.NumericValue = String.Empty
    Me.DateBox1.PrimaryKey = False
    Me.DateBox1.SearchKey = False
    Me.DateBox1.Size = New System.Drawing.Size(100, 20)
    Me.DateBox1.TabIndex = 5
    Me.DateBox1.Tag = "TIM_TIT_INI"
    Me.DateBox1.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
    '
    'Label5
    '
    Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(528, 249)
    Me.Label5.Name = "Label2"
    Me.Label5.Size = New System.Drawing.Size(80, 13)
    Me.Label5.TabIndex = 4
    Me.Label5.Text = "Data Iniziale"
    '
    'Label8
    '
    Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label8.AutoSize = True
    Me.Label8.Location = New System.Drawing.Point(528, 275)
    Me.Label8.Name = "Label1"
    Me.Label8.Size = New System.Drawing.Size(81, 13)
    Me.Label8.TabIndex = 6
    Me.Label8.Text = "Data Scadenza"
    '
    'DateBox2
    '
    Me.DateBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.DateBox2.CustomFormat = "yyyy"
    Me.DateBox2.DateValue = String.Empty
    Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.DateBox2.Location = New System.Drawing.Point(637, 271)
    Me.DateBox2.Name = "DateBox2"
    Me.DateBox2.NotNull = True
    Me.DateBox2.NumericValue = String.Empty
    Me.DateBox2.PrimaryKey = False
    Me.DateBox2.SearchKey = False
    Me.DateBox2.Size = New System.Drawing.Size(100, 20)
    Me.DateBox2.TabIndex = 7
    Me.DateBox2.Tag = "TIM_TIT_FIN"
    Me.DateBox2.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
    '
    'Label2
    '
    Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(10, 227)
    Me.Label2.Name = "Label5"
    Me.Label2.Size = New System.Drawing.Size(106, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Posti da Togliere"
    '
    'CreateButton
    '
    Me.CreateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.CreateButton.Enabled = False
    Me.CreateButton.Field = Nothing
    Me.CreateButton.Image = ImageResources.GetImage28()
    Me.CreateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.CreateButton.Location = New System.Drawing.Point(531, 337)
    Me.CreateButton.Name = "CreateButton"
    Me.CreateButton.Size = New System.Drawing.Size(206, 24)
    Me.CreateButton.TabIndex = 8
    Me.CreateButton.Text = "&Crea/Modifica Concessioni"
    Me.ToolTips.SetToolTip(Me.CreateButton, "Premere per creare o modificare le concesioni nel database")
    Me.CreateButton.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(10, 22)
    Me.Label1.Name = "Label8"
    Me.Label1.Size = New System.Drawing.Size(123, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Posti che saranno Liberi"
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
    Me.Grid.Location = New System.Drawing.Point(13, 41)
    Me.Grid.MultiSelect = False
    Me.Grid.Name = "Grid"
    Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.Grid.Size = New System.Drawing.Size(724, 178)
    Me.Grid.TabIndex = 1
    '
    'MoneyBatchForm
    '
    Me.ClientSize = New System.Drawing.Size(765, 461)
    Me.Controls.Add(Me.GroupBox1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = "Frm707"
    Me.Text = "Creazione Concessioni"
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
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents ToolTips As ToolTip
  Friend WithEvents Grid As System.Windows.Forms.DataGridView
  Friend WithEvents CreateButton As Digital.Controls.ButtonEx
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents DateBox1 As Digital.Controls.DateBox
  Private WithEvents Label5 As System.Windows.Forms.Label
  Private WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents DateBox2 As Digital.Controls.DateBox
  Friend WithEvents MoneyListView As Digital.Controls.ListViewEx
End Class
