<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm3))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DetailsGroup = New System.Windows.Forms.GroupBox()
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TypeComboBox = New Digital.Controls.ComboBoxEx()
        Me.IdNumberBox = New Digital.Controls.NumberBox()
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "30703.ico")
        Me.Images.Images.SetKeyName(1, "18014.ico")
        Me.Images.Images.SetKeyName(2, "71998.ico")
        Me.Images.Images.SetKeyName(3, "23486.ico")
        Me.Images.Images.SetKeyName(4, "20974.ico")
        Me.Images.Images.SetKeyName(5, "128489.ico")
        Me.Images.Images.SetKeyName(6, "116104.ico")
        Me.Images.Images.SetKeyName(7, "3859.ico")
        Me.Images.Images.SetKeyName(8, "64503.ico")
        Me.Images.Images.SetKeyName(9, "13589.ico")
        Me.Images.Images.SetKeyName(10, "265414.ico")
        Me.Images.Images.SetKeyName(11, "1379.ico")
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroup)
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
        Me.Label1.Text = "* Kodas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Grupè *"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 100)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 5
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "SL_TEMA.PAVADINIMAS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Pavadinimas"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx5)
        Me.DetailsGroup.Controls.Add(Me.Label7)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx4)
        Me.DetailsGroup.Controls.Add(Me.Label6)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx3)
        Me.DetailsGroup.Controls.Add(Me.Label5)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx2)
        Me.DetailsGroup.Controls.Add(Me.Label4)
        Me.DetailsGroup.Controls.Add(Me.TypeComboBox)
        Me.DetailsGroup.Controls.Add(Me.IdNumberBox)
        Me.DetailsGroup.Controls.Add(Me.Label1)
        Me.DetailsGroup.Controls.Add(Me.Label2)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.DetailsGroup.Controls.Add(Me.Label3)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 15)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 330)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "Temø grupated"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(115, 209)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(103, 20)
        Me.TextBoxEx5.TabIndex = 13
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "SL_TEMA.GRUPE_A_FINANSAI"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Tag = ""
        Me.Label7.Text = "Esë A"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(282, 171)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(103, 20)
        Me.TextBoxEx4.TabIndex = 11
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "SL_TEMA.GRUPE_C_FINANSAI"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(235, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = ""
        Me.Label6.Text = "Esë C"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(115, 173)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = False
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(103, 20)
        Me.TextBoxEx3.TabIndex = 9
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "SL_TEMA.GRUPE_B_FINANSAI"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Tag = ""
        Me.Label5.Text = "Esë B  /+/"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 138)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx2.TabIndex = 7
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "SL_TEMA.TEMOS_ATRIBUTAS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Atributas"
        '
        'TypeComboBox
        '
        Me.TypeComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.noCodeData
        Me.TypeComboBox.DisplayMember = "SL_TEMOS_GRUPES.PAVADINIMAS"
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Location = New System.Drawing.Point(115, 60)
        Me.TypeComboBox.Name = "TypeComboBox"
        Me.TypeComboBox.NotNull = True
        Me.TypeComboBox.PrimaryKey = False
        Me.TypeComboBox.SearchKey = True
        Me.TypeComboBox.Size = New System.Drawing.Size(270, 21)
        Me.TypeComboBox.TabIndex = 3
        Me.TypeComboBox.Tag = "SL_TEMOS_GRUPES.PAVADINIMAS"
        Me.TypeComboBox.ValueMember = "SL_TEMA.ID"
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
        Me.IdNumberBox.Name = "IdNumberBox"
        Me.IdNumberBox.NotNull = True
        Me.IdNumberBox.Number = CType(0.0R, Double)
        Me.IdNumberBox.PrimaryKey = True
        Me.IdNumberBox.SearchKey = False
        Me.IdNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.IdNumberBox.TabIndex = 1
        Me.IdNumberBox.Table = Nothing
        Me.IdNumberBox.Tag = "SL_TEMA.ID"
        Me.IdNumberBox.Text = "-1"
        Me.IdNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdNumberBox.Value = "-1"
        '
        'RecordEditForm3
        '
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "RecordEditForm3"
        Me.Text = "Temø paketas"
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TypeComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents IdNumberBox As Digital.Controls.NumberBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents Label7 As System.Windows.Forms.Label

End Class
