<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm3))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxEx8 = New Digital.Controls.TextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject(StringTable.Resolve(-1070106226)), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, StringTable.Resolve(-1070106185))
        Me.Images.Images.SetKeyName(1, StringTable.Resolve(-1070106201))
        Me.Images.Images.SetKeyName(2, StringTable.Resolve(-1070106166))
        Me.Images.Images.SetKeyName(3, StringTable.Resolve(-1070106118))
        Me.Images.Images.SetKeyName(4, StringTable.Resolve(-1070106134))
        Me.Images.Images.SetKeyName(5, StringTable.Resolve(-1070106597))
        Me.Images.Images.SetKeyName(6, StringTable.Resolve(-1070106614))
        Me.Images.Images.SetKeyName(7, StringTable.Resolve(-1070106567))
        Me.Images.Images.SetKeyName(8, StringTable.Resolve(-1070106584))
        Me.Images.Images.SetKeyName(9, StringTable.Resolve(-1070106534))
        Me.Images.Images.SetKeyName(10, StringTable.Resolve(-1070106546))
        Me.Images.Images.SetKeyName(11, StringTable.Resolve(-1070106497))
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = StringTable.Resolve(-1070106525)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = StringTable.Resolve(-1070168871)
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = StringTable.Resolve(-1070168874)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 62)
        Me.Label2.Name = StringTable.Resolve(-1070170037)
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = StringTable.Resolve(-1070120636)
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = StringTable.Resolve(-1070120694)
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = StringTable.Resolve(-1070161186)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 100)
        Me.Label3.Name = StringTable.Resolve(-1070169743)
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = StringTable.Resolve(-1070120563)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx5)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx4)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = StringTable.Resolve(-1070168893)
        Me.GroupBox1.Size = New System.Drawing.Size(740, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringTable.Resolve(-1070100128)
        '
        'TextBoxEx8
        '
        Me.TextBoxEx8.Location = New System.Drawing.Point(115, 277)
        Me.TextBoxEx8.Name = StringTable.Resolve(-1070119682)
        Me.TextBoxEx8.NotNull = False
        Me.TextBoxEx8.PrimaryKey = False
        Me.TextBoxEx8.SearchKey = False
        Me.TextBoxEx8.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx8.TabIndex = 19
        Me.TextBoxEx8.Table = Nothing
        Me.TextBoxEx8.Tag = StringTable.Resolve(-1070100078)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 281)
        Me.Label10.Name = StringTable.Resolve(-1070168559)
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = StringTable.Resolve(-1070100094)
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(370, 240)
        Me.TextBoxEx7.Name = StringTable.Resolve(-1070120548)
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = False
        Me.TextBoxEx7.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxEx7.TabIndex = 17
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = StringTable.Resolve(-1070158978)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(265, 245)
        Me.Label9.Name = StringTable.Resolve(-1070168515)
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = StringTable.Resolve(-1070120632)
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(115, 240)
        Me.TextBoxEx6.Name = StringTable.Resolve(-1070120645)
        Me.TextBoxEx6.NotNull = False
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = False
        Me.TextBoxEx6.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx6.TabIndex = 15
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = StringTable.Resolve(-1070159017)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 245)
        Me.Label8.Name = StringTable.Resolve(-1070168424)
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = StringTable.Resolve(-1070120590)
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(370, 205)
        Me.TextBoxEx5.Name = StringTable.Resolve(-1070106013)
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx5.TabIndex = 13
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = StringTable.Resolve(-1070120610)
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(115, 205)
        Me.TextBoxEx4.Name = StringTable.Resolve(-1070120679)
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx4.TabIndex = 11
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = StringTable.Resolve(-1070159071)
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 170)
        Me.TextBoxEx3.Name = StringTable.Resolve(-1070119835)
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx3.TabIndex = 9
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = StringTable.Resolve(-1070161209)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 175)
        Me.Label7.Name = StringTable.Resolve(-1070168448)
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = StringTable.Resolve(-1070119894)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(265, 210)
        Me.Label6.Name = StringTable.Resolve(-1070168305)
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = StringTable.Resolve(-1070120596)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 210)
        Me.Label5.Name = StringTable.Resolve(-1070168234)
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = StringTable.Resolve(-1070120505)
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 95)
        Me.TextBoxEx2.Name = StringTable.Resolve(-1070120488)
        Me.TextBoxEx2.NotNull = True
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx2.TabIndex = 5
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = StringTable.Resolve(-1070161204)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 135)
        Me.Label4.Name = StringTable.Resolve(-1070168149)
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = StringTable.Resolve(-1070164422)
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Not_definied
        Me.ComboBoxEx1.DisplayMember = StringTable.Resolve(-1070180115)
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(115, 130)
        Me.ComboBoxEx1.Name = StringTable.Resolve(-1070119173)
        Me.ComboBoxEx1.NotNull = True
        Me.ComboBoxEx1.PrimaryKey = False
        Me.ComboBoxEx1.SearchKey = True
        Me.ComboBoxEx1.Size = New System.Drawing.Size(425, 21)
        Me.ComboBoxEx1.TabIndex = 7
        Me.ComboBoxEx1.Tag = StringTable.Resolve(-1070106492)
        Me.ComboBoxEx1.ValueMember = StringTable.Resolve(-1070170979)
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
        Me.NumberBox1.Name = StringTable.Resolve(-1070169959)
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = StringTable.Resolve(-1070170979)
        Me.NumberBox1.Text = StringTable.Resolve(-1070177876)
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = StringTable.Resolve(-1070177876)
        '
        'DataEntryForm3
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = StringTable.Resolve(-1070100046)
        Me.Text = StringTable.Resolve(-1070100049)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
End Class
