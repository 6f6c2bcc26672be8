<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceItemsForm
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceItemsForm))

        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListView1 = New Digital.Controls.ListViewEx
        Me.ListView2 = New Digital.Controls.ListViewEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.AddQtyButton = New System.Windows.Forms.Button
        Me.RemoveQtyButton = New System.Windows.Forms.Button
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070114079)
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(589, 434)
        Me.ExitButton.Visible = False
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(680, 434)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 230)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(218, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = StringTable.Resolve(-1070131459)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 35)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(134, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = StringTable.Resolve(-1070132974)
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Disabilitato
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(25, 60)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = StringTable.Resolve(-1070126602)
        Me.ListView1.Size = New System.Drawing.Size(705, 125)
        Me.ListView1.TabIndex = 16
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Disabilitato
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(25, 260)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = StringTable.Resolve(-1070127064)
        Me.ListView2.Size = New System.Drawing.Size(705, 125)
        Me.ListView2.TabIndex = 17
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringTable.Resolve(-1070108055), 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(475, 230)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(118, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = StringTable.Resolve(-1070132932)
        '
        'RemoveButton
        '
        Me.RemoveButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070134914)), System.Drawing.Image)
        Me.RemoveButton.Location = New System.Drawing.Point(350, 195)
        Me.RemoveButton.Name = StringTable.Resolve(-1070134937)
        Me.RemoveButton.Size = New System.Drawing.Size(45, 45)
        Me.RemoveButton.TabIndex = 15
        Me.ToolTips.SetToolTip(Me.RemoveButton, StringTable.Resolve(-1070132956))
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070134823)), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(405, 195)
        Me.AddButton.Name = StringTable.Resolve(-1070134833)
        Me.AddButton.Size = New System.Drawing.Size(45, 45)
        Me.AddButton.TabIndex = 12
        Me.ToolTips.SetToolTip(Me.AddButton, StringTable.Resolve(-1070132910))
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'AddQtyButton
        '
        Me.AddQtyButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070132927)), System.Drawing.Image)
        Me.AddQtyButton.Location = New System.Drawing.Point(610, 225)
        Me.AddQtyButton.Name = StringTable.Resolve(-1070132886)
        Me.AddQtyButton.Size = New System.Drawing.Size(30, 23)
        Me.AddQtyButton.TabIndex = 19
        Me.ToolTips.SetToolTip(Me.AddQtyButton, StringTable.Resolve(-1070132835))
        Me.AddQtyButton.UseVisualStyleBackColor = True
        '
        'RemoveQtyButton
        '
        Me.RemoveQtyButton.Image = CType(resources.GetObject(StringTable.Resolve(-1070132853)), System.Drawing.Image)
        Me.RemoveQtyButton.Location = New System.Drawing.Point(645, 225)
        Me.RemoveQtyButton.Name = StringTable.Resolve(-1070132809)
        Me.RemoveQtyButton.Size = New System.Drawing.Size(30, 23)
        Me.RemoveQtyButton.TabIndex = 20
        Me.ToolTips.SetToolTip(Me.RemoveQtyButton, StringTable.Resolve(-1070132771))
        Me.RemoveQtyButton.UseVisualStyleBackColor = True
        '
        'InvoiceItemsForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.RemoveQtyButton)
        Me.Controls.Add(Me.AddQtyButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject(StringTable.Resolve(-1070114564)), System.Drawing.Icon)
        Me.Name = StringTable.Resolve(-1070099431)
        Me.Text = StringTable.Resolve(-1070099434)
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.AddButton, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.RemoveButton, 0)
        Me.Controls.SetChildIndex(Me.ListView1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.ListView2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.AddQtyButton, 0)
        Me.Controls.SetChildIndex(Me.RemoveQtyButton, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AddQtyButton As System.Windows.Forms.Button
    Friend WithEvents RemoveQtyButton As System.Windows.Forms.Button
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
End Class
