<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionReportForm
    Inherits Digital.Forms.FrmGraphics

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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FindButton = New System.Windows.Forms.Button()
        Me.NumberBox2 = New Digital.Controls.NumberBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WarningsButton = New Digital.Controls.ButtonEx()
        Me.WarningButton = New Digital.Controls.ButtonEx()
        Me.ExcelButton = New Digital.Controls.ButtonEx()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Concessione soggette a carico annuo"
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
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.FindButton)
        Me.GroupBox1.Controls.Add(Me.NumberBox2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.WarningsButton)
        Me.GroupBox1.Controls.Add(Me.WarningButton)
        Me.GroupBox1.Controls.Add(Me.ExcelButton)
        Me.GroupBox1.Controls.Add(Me.Grid)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 379)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stampe"
        '
        'FindButton
        '
        Me.FindButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FindButton.Image = ImageResources.GetImage05()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FindButton.Location = New System.Drawing.Point(10, 340)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(120, 25)
        Me.FindButton.TabIndex = 22
        Me.FindButton.Text = "Stampa elenco"
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'NumberBox2
        '
        Me.NumberBox2.AllowNegative = False
        Me.NumberBox2.AutoIncrement = False
        Me.NumberBox2.DecimalLength = 0
        Me.NumberBox2.FormatThousand = False
        Me.NumberBox2.IntegerLength = 0
        Me.NumberBox2.Location = New System.Drawing.Point(180, 27)
        Me.NumberBox2.Multiline = True
        Me.NumberBox2.Name = "NumberBox2"
        Me.NumberBox2.NotNull = False
        Me.NumberBox2.Number = 0R
        Me.NumberBox2.PrimaryKey = False
        Me.NumberBox2.SearchKey = False
        Me.NumberBox2.Size = New System.Drawing.Size(42, 20)
        Me.NumberBox2.TabIndex = 11
        Me.NumberBox2.Table = Nothing
        Me.NumberBox2.Tag = String.Empty
        Me.NumberBox2.Text = "2011"
        Me.NumberBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox2.Value = "2011"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Tag = "0"
        Me.Label1.Text = "Anno di competenza:"
        '
        'WarningsButton
        '
        Me.WarningsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WarningsButton.Field = Nothing
        Me.WarningsButton.Image = ImageResources.GetImage43()
        Me.WarningsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WarningsButton.Location = New System.Drawing.Point(388, 340)
        Me.WarningsButton.Name = "WarningsButton"
        Me.WarningsButton.Size = New System.Drawing.Size(120, 25)
        Me.WarningsButton.TabIndex = 8
        Me.WarningsButton.Text = "Stampa ammonizione"
        Me.ToolTips.SetToolTip(Me.WarningsButton, "Permette di stampare le ammonzioni ai concessionari")
        Me.WarningsButton.UseVisualStyleBackColor = True
        '
        'WarningButton
        '
        Me.WarningButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WarningButton.Field = Nothing
        Me.WarningButton.Image = ImageResources.GetImage43()
        Me.WarningButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WarningButton.Location = New System.Drawing.Point(262, 340)
        Me.WarningButton.Name = "WarningButton"
        Me.WarningButton.Size = New System.Drawing.Size(120, 25)
        Me.WarningButton.TabIndex = 7
        Me.WarningButton.Text = "Stampa ritiri"
        Me.ToolTips.SetToolTip(Me.WarningButton, "Permette di stampare le concessioni ritirate")
        Me.WarningButton.UseVisualStyleBackColor = True
        '
        'ExcelButton
        '
        Me.ExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExcelButton.Field = Nothing
        Me.ExcelButton.Image = ImageResources.GetImage16()
        Me.ExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExcelButton.Location = New System.Drawing.Point(136, 340)
        Me.ExcelButton.Name = "ExcelButton"
        Me.ExcelButton.Size = New System.Drawing.Size(120, 25)
        Me.ExcelButton.TabIndex = 6
        Me.ExcelButton.Text = "Stampa su file"
        Me.ToolTips.SetToolTip(Me.ExcelButton, "Permette di esportare il risultato visualizzato nella griglia")
        Me.ExcelButton.UseVisualStyleBackColor = True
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
        Me.Grid.Location = New System.Drawing.Point(13, 63)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(720, 256)
        Me.Grid.TabIndex = 4
        '
        'SelectionReportForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SelectionReportForm"
        Me.Text = String.Empty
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
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ExcelButton As Digital.Controls.ButtonEx
    Friend WithEvents WarningsButton As Digital.Controls.ButtonEx
    Friend WithEvents WarningButton As Digital.Controls.ButtonEx
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Friend WithEvents FindButton As System.Windows.Forms.Button
End Class
