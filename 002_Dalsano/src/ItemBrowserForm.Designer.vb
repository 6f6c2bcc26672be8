<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemBrowserForm
    Inherits Digital.Forms.FrmBase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemBrowserForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.textBox5 = New Digital.Controls.TextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx8 = New Digital.Controls.TextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxEx9 = New Digital.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxEx10 = New Digital.Controls.TextBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.ComboBoxEx3 = New Digital.Controls.ComboBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ListView1 = New Digital.Controls.ListViewEx
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Button1 = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(805, 399)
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
        Me.GraphicLabel1.Size = New System.Drawing.Size(805, 15)
        Me.GraphicLabel1.Text = "TESTATA CENTRALE"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 449)
        Me.GraphicLabel2.Size = New System.Drawing.Size(805, 15)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        Me.MainPanel.Size = New System.Drawing.Size(805, 399)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(705, 474)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(614, 474)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 474)
        Me.GuideButton.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CIMITA"
        '
        'textBox5
        '
        Me.textBox5.Location = New System.Drawing.Point(275, 30)
        Me.textBox5.Name = "textBox5"
        Me.textBox5.NotNull = True
        Me.textBox5.PrimaryKey = False
        Me.textBox5.SearchKey = False
        Me.textBox5.Size = New System.Drawing.Size(475, 20)
        Me.textBox5.TabIndex = 3
        Me.textBox5.Table = Nothing
        Me.textBox5.Tag = "RCimitaGeneriche"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "DESCRIZIONE"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(120, 55)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = False
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(305, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "RCimitaGeneriche"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "CODICE"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(515, 55)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxEx2.TabIndex = 7
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "RCimitaGeneriche"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(455, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "NUM"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(120, 80)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(305, 20)
        Me.TextBoxEx3.TabIndex = 9
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "RCimitaGeneriche"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "INDIRIZZO"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(120, 105)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxEx5.TabIndex = 13
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "RCimitaGeneriche"
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(120, 30)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = True
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = True
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(65, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Tag = "RCimitaGeneriche"
        Me.NumberBox1.Text = "0"
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "COMUNE"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(210, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "CAP"
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(275, 105)
        Me.TextBoxEx6.Name = "TextBoxEx6"
        Me.TextBoxEx6.NotNull = False
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = False
        Me.TextBoxEx6.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxEx6.TabIndex = 15
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = "RCimitaGeneriche"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(455, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "SUPER"
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(515, 105)
        Me.TextBoxEx7.Name = "TextBoxEx7"
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = False
        Me.TextBoxEx7.Size = New System.Drawing.Size(234, 20)
        Me.TextBoxEx7.TabIndex = 17
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = "RCimitaGeneriche"
        '
        'TextBoxEx8
        '
        Me.TextBoxEx8.Location = New System.Drawing.Point(120, 130)
        Me.TextBoxEx8.Name = "TextBoxEx8"
        Me.TextBoxEx8.NotNull = False
        Me.TextBoxEx8.PrimaryKey = False
        Me.TextBoxEx8.SearchKey = False
        Me.TextBoxEx8.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxEx8.TabIndex = 19
        Me.TextBoxEx8.Table = Nothing
        Me.TextBoxEx8.Tag = "RCimitaGeneriche"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "PARTITA IVA"
        '
        'TextBoxEx9
        '
        Me.TextBoxEx9.Location = New System.Drawing.Point(275, 130)
        Me.TextBoxEx9.Name = "TextBoxEx9"
        Me.TextBoxEx9.NotNull = False
        Me.TextBoxEx9.PrimaryKey = False
        Me.TextBoxEx9.SearchKey = False
        Me.TextBoxEx9.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxEx9.TabIndex = 21
        Me.TextBoxEx9.Table = Nothing
        Me.TextBoxEx9.Tag = "RCimitaGeneriche"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(210, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "TELEFONO"
        '
        'TextBoxEx10
        '
        Me.TextBoxEx10.Location = New System.Drawing.Point(515, 130)
        Me.TextBoxEx10.Name = "TextBoxEx10"
        Me.TextBoxEx10.NotNull = False
        Me.TextBoxEx10.PrimaryKey = False
        Me.TextBoxEx10.SearchKey = False
        Me.TextBoxEx10.Size = New System.Drawing.Size(234, 20)
        Me.TextBoxEx10.TabIndex = 23
        Me.TextBoxEx10.Table = Nothing
        Me.TextBoxEx10.Tag = "RCimitaGeneriche"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(455, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "FAX"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEx3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Tab)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx10)
        Me.GroupBox1.Controls.Add(Me.textBox5)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx9)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx8)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx7)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBoxEx5)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(780, 379)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dettaglio Cimitero"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "DIZIONARIO"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(120, 156)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = True
        Me.TextBoxEx4.Size = New System.Drawing.Size(125, 20)
        Me.TextBoxEx4.TabIndex = 26
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "RCimitaGeneriche"
        '
        'ComboBoxEx3
        '
        Me.ComboBoxEx3.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Numeric
        Me.ComboBoxEx3.DisplayMember = "Denominazione"
        Me.ComboBoxEx3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx3.FormattingEnabled = True
        Me.ComboBoxEx3.Location = New System.Drawing.Point(515, 78)
        Me.ComboBoxEx3.Name = "ComboBoxEx3"
        Me.ComboBoxEx3.NotNull = False
        Me.ComboBoxEx3.PrimaryKey = False
        Me.ComboBoxEx3.SearchKey = False
        Me.ComboBoxEx3.Size = New System.Drawing.Size(234, 21)
        Me.ComboBoxEx3.TabIndex = 11
        Me.ComboBoxEx3.Tag = "RCimitaGeneriche"
        Me.ComboBoxEx3.ValueMember = "IdModello"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(455, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "MODELLO"
        '
        'Tab
        '
        Me.Tab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.ItemSize = New System.Drawing.Size(200, 22)
        Me.Tab.Location = New System.Drawing.Point(15, 197)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(745, 177)
        Me.Tab.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(737, 147)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Anagrafiche"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Auto
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(5, 5)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(725, 133)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TreeView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(737, 147)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Rami cimiteriali"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Location = New System.Drawing.Point(5, 5)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(725, 133)
        Me.TreeView1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = ImageResources.GetImage42()
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(285, 474)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Tag = "103"
        Me.Button1.Text = "RAMI CIMITERIALI"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ItemBrowserForm
        '
        Me.ClientSize = New System.Drawing.Size(805, 500)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm101"
        Me.Text = "Cimiteri"
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents textBox5 As Digital.Controls.TextBoxEx
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Private WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx9 As Digital.Controls.TextBoxEx
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx3 As Digital.Controls.ComboBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
End Class
