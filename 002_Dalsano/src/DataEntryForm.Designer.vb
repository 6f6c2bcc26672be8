<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm
    Inherits Digital.Forms.FrmBase
    
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx8 = New Digital.Controls.TextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxEx9 = New Digital.Controls.TextBoxEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.ComboBox1 = New Digital.Controls.ComboBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxEx10 = New Digital.Controls.TextBoxEx
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "Formulários"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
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
        'GuideButton
        '
        Me.GuideButton.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(18, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome:"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(130, 38)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(70, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "Cdesp"
        Me.NumberBox1.Text = "T3"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "T3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Unidade"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Descrição"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "EFD ICMS"
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(130, 90)
        Me.TextBoxEx7.Name = "TextBoxEx7"
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = True
        Me.TextBoxEx7.Size = New System.Drawing.Size(578, 20)
        Me.TextBoxEx7.TabIndex = 5
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = "Tdesp"
        '
        'TextBoxEx8
        '
        Me.TextBoxEx8.Location = New System.Drawing.Point(130, 116)
        Me.TextBoxEx8.Name = "TextBoxEx8"
        Me.TextBoxEx8.NotNull = True
        Me.TextBoxEx8.PrimaryKey = False
        Me.TextBoxEx8.SearchKey = True
        Me.TextBoxEx8.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxEx8.TabIndex = 7
        Me.TextBoxEx8.Table = Nothing
        Me.TextBoxEx8.Tag = "EFDICMS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Detalhe"
        '
        'TextBoxEx9
        '
        Me.TextBoxEx9.Location = New System.Drawing.Point(130, 64)
        Me.TextBoxEx9.Name = "TextBoxEx9"
        Me.TextBoxEx9.NotNull = True
        Me.TextBoxEx9.PrimaryKey = False
        Me.TextBoxEx9.SearchKey = True
        Me.TextBoxEx9.Size = New System.Drawing.Size(578, 20)
        Me.TextBoxEx9.TabIndex = 3
        Me.TextBoxEx9.Table = Nothing
        Me.TextBoxEx9.Tag = "Ddetalhe"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx9)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx8)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(745, 335)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Formulários"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 197)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Atribuição"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(130, 194)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(125, 20)
        Me.TextBoxEx1.TabIndex = 13
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "atrib"
        '
        'ComboBox1
        '
        Me.ComboBox1.CodeDataType = CType(0, Digital.Controls.ComboBoxEx.CodeDataTypeValues)
        Me.ComboBox1.DisplayMember = "tecla"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(130, 167)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.NotNull = True
        Me.ComboBox1.PrimaryKey = False
        Me.ComboBox1.SearchKey = False
        Me.ComboBox1.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Tag = "unidade"
        Me.ComboBox1.ValueMember = "Cdesp"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Balc"
        '
        'TextBoxEx10
        '
        Me.TextBoxEx10.Location = New System.Drawing.Point(130, 141)
        Me.TextBoxEx10.Name = "TextBoxEx10"
        Me.TextBoxEx10.NotNull = False
        Me.TextBoxEx10.PrimaryKey = False
        Me.TextBoxEx10.SearchKey = True
        Me.TextBoxEx10.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxEx10.TabIndex = 9
        Me.TextBoxEx10.Table = Nothing
        Me.TextBoxEx10.Tag = "balc"
        '
        'DataEntryForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm107"
        Me.Text = "Formulários"
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx9 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Friend WithEvents ComboBox1 As Digital.Controls.ComboBoxEx
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
End Class
