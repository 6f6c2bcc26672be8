<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm2
    Inherits Digital.Forms.FrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MainGroupBox = New System.Windows.Forms.GroupBox()
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx()
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TypeComboBox = New Digital.Controls.ComboBoxEx()
        Me.IdNumberBox = New Digital.Controls.NumberBox()
        Me.MainPanel.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "0.bmp")
        Me.Images.Images.SetKeyName(1, "1.bmp")
        Me.Images.Images.SetKeyName(2, "2.bmp")
        Me.Images.Images.SetKeyName(3, "3.bmp")
        Me.Images.Images.SetKeyName(4, "4.bmp")
        Me.Images.Images.SetKeyName(5, "5.bmp")
        Me.Images.Images.SetKeyName(6, "6.bmp")
        Me.Images.Images.SetKeyName(7, "7.bmp")
        Me.Images.Images.SetKeyName(8, "8.bmp")
        Me.Images.Images.SetKeyName(9, "9.bmp")
        Me.Images.Images.SetKeyName(10, "right.bmp")
        Me.Images.Images.SetKeyName(11, "left.bmp")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "刊例客戶"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MainGroupBox)
        Me.MainPanel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "編號："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 62)
        Me.Label2.Name = "Label3"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "品牌名稱"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = "寬_廣告版面"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "品牌名稱"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 100)
        Me.Label3.Name = "Label2"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "版位"
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx7)
        Me.MainGroupBox.Controls.Add(Me.Label9)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx6)
        Me.MainGroupBox.Controls.Add(Me.Label8)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx5)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx4)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx3)
        Me.MainGroupBox.Controls.Add(Me.Label7)
        Me.MainGroupBox.Controls.Add(Me.Label6)
        Me.MainGroupBox.Controls.Add(Me.Label5)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx2)
        Me.MainGroupBox.Controls.Add(Me.Label4)
        Me.MainGroupBox.Controls.Add(Me.TypeComboBox)
        Me.MainGroupBox.Controls.Add(Me.IdNumberBox)
        Me.MainGroupBox.Controls.Add(Me.Label1)
        Me.MainGroupBox.Controls.Add(Me.Label2)
        Me.MainGroupBox.Controls.Add(Me.TextBoxEx1)
        Me.MainGroupBox.Controls.Add(Me.Label3)
        Me.MainGroupBox.Location = New System.Drawing.Point(10, 15)
        Me.MainGroupBox.Name = "GroupBox1"
        Me.MainGroupBox.Size = New System.Drawing.Size(740, 330)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "刊例客戶"
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(370, 240)
        Me.TextBoxEx7.Name = "合約備註"
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = False
        Me.TextBoxEx7.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxEx7.TabIndex = 17
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = "合約備註"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(265, 245)
        Me.Label9.Name = "Label4"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "合約"
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(115, 240)
        Me.TextBoxEx6.Name = "開始日期"
        Me.TextBoxEx6.NotNull = False
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = False
        Me.TextBoxEx6.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx6.TabIndex = 15
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = "開始日期"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 245)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "期間"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(370, 205)
        Me.TextBoxEx5.Name = "區域營業單位"
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxEx5.TabIndex = 13
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "區域營業單位"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(115, 205)
        Me.TextBoxEx4.Name = "業務員"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxEx4.TabIndex = 11
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "業務員"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 170)
        Me.TextBoxEx3.Name = "廣告主"
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx3.TabIndex = 9
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "廣告主"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 175)
        Me.Label7.Name = "Label9"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "廣告主"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(265, 210)
        Me.Label6.Name = "Label7"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "區域別"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "調查企業"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 95)
        Me.TextBoxEx2.Name = "大分類"
        Me.TextBoxEx2.NotNull = True
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(425, 20)
        Me.TextBoxEx2.TabIndex = 5
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "大分類"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 135)
        Me.Label4.Name = "Label6"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "新主機"
        '
        'TypeComboBox
        '
        Me.TypeComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.名稱
        Me.TypeComboBox.DisplayMember = "報表抬頭"
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Location = New System.Drawing.Point(115, 130)
        Me.TypeComboBox.Name = "商品分類"
        Me.TypeComboBox.NotNull = True
        Me.TypeComboBox.PrimaryKey = False
        Me.TypeComboBox.SearchKey = True
        Me.TypeComboBox.Size = New System.Drawing.Size(425, 21)
        Me.TypeComboBox.TabIndex = 7
        Me.TypeComboBox.Tag = "商品分類"
        Me.TypeComboBox.ValueMember = "編號"
        '
        'IdNumberBox
        '
        Me.IdNumberBox.AllowNegative = False
        Me.IdNumberBox.AutoIncrement = False
        Me.IdNumberBox.DecimalLength = 0
        Me.IdNumberBox.FormatThousand = False
        Me.IdNumberBox.IntegerLength = 0
        Me.IdNumberBox.Location = New System.Drawing.Point(115, 25)
        Me.IdNumberBox.Multiline = True
        Me.IdNumberBox.Name = "編號"
        Me.IdNumberBox.NotNull = True
        Me.IdNumberBox.Number = 0.0R
        Me.IdNumberBox.PrimaryKey = True
        Me.IdNumberBox.SearchKey = False
        Me.IdNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.IdNumberBox.TabIndex = 1
        Me.IdNumberBox.Table = Nothing
        Me.IdNumberBox.Tag = "編號"
        Me.IdNumberBox.Text = ""
        Me.IdNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdNumberBox.Value = ""
        '
        'DataEntryForm2
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm303"
        Me.Text = "303 刊例資料輸入"
        Me.MainPanel.ResumeLayout(False)
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TypeComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents IdNumberBox As Digital.Controls.NumberBox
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
End Class
