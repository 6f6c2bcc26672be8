<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm4))
        Me.Label1 = New System.Windows.Forms.Label
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxEx12 = New Digital.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxEx10 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx7 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx6 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx5 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx4 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx3 = New Digital.Controls.TextBoxEx
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.IdBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(767, 354)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "BW_Black_PLUS.ICO")
        Me.Images.Images.SetKeyName(1, "BW_Black_MINUS.ICO")
        Me.Images.Images.SetKeyName(2, "BW_WZR_.ICO")
        Me.Images.Images.SetKeyName(3, "Small_Magnifier.ico")
        Me.Images.Images.SetKeyName(4, "Mini-Calculator.ico")
        Me.Images.Images.SetKeyName(5, "Last.ico")
        Me.Images.Images.SetKeyName(6, "First.ico")
        Me.Images.Images.SetKeyName(7, "Previous.ico")
        Me.Images.Images.SetKeyName(8, "Next.ico")
        Me.Images.Images.SetKeyName(9, "AddNew.ico")
        Me.Images.Images.SetKeyName(10, "Save.ico")
        Me.Images.Images.SetKeyName(11, "Cross.ico")
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 409)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroup)
        Me.MainPanel.Size = New System.Drawing.Size(767, 354)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 429)
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 429)
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 429)
        Me.GuideButton.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.Label14)
        Me.DetailsGroup.Controls.Add(Me.Label13)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx12)
        Me.DetailsGroup.Controls.Add(Me.Label11)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx10)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx7)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx6)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx5)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx4)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx3)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx2)
        Me.DetailsGroup.Controls.Add(Me.Label9)
        Me.DetailsGroup.Controls.Add(Me.Label8)
        Me.DetailsGroup.Controls.Add(Me.Label7)
        Me.DetailsGroup.Controls.Add(Me.Label6)
        Me.DetailsGroup.Controls.Add(Me.Label5)
        Me.DetailsGroup.Controls.Add(Me.Label4)
        Me.DetailsGroup.Controls.Add(Me.IdBox)
        Me.DetailsGroup.Controls.Add(Me.Label1)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 15)
        Me.DetailsGroup.Name = "GroupBox1"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 329)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "Zaduženi zaposlenik"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Brown
        Me.Label14.Location = New System.Drawing.Point(126, 260)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(438, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(419, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Datum rođ."
        '
        'TextBoxEx12
        '
        Me.TextBoxEx12.Location = New System.Drawing.Point(553, 77)
        Me.TextBoxEx12.Name = "TextBoxEx12"
        Me.TextBoxEx12.NotNull = False
        Me.TextBoxEx12.PrimaryKey = False
        Me.TextBoxEx12.SearchKey = False
        Me.TextBoxEx12.Size = New System.Drawing.Size(164, 20)
        Me.TextBoxEx12.TabIndex = 9
        Me.TextBoxEx12.Table = Nothing
        Me.TextBoxEx12.Tag = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(419, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Email"
        '
        'TextBoxEx10
        '
        Me.TextBoxEx10.Location = New System.Drawing.Point(464, 51)
        Me.TextBoxEx10.Name = "TextBoxEx10"
        Me.TextBoxEx10.NotNull = False
        Me.TextBoxEx10.PrimaryKey = False
        Me.TextBoxEx10.SearchKey = False
        Me.TextBoxEx10.Size = New System.Drawing.Size(253, 20)
        Me.TextBoxEx10.TabIndex = 5
        Me.TextBoxEx10.Table = Nothing
        Me.TextBoxEx10.Tag = "Email"
        '
        'TextBoxEx7
        '
        Me.TextBoxEx7.Location = New System.Drawing.Point(129, 155)
        Me.TextBoxEx7.Name = "TextBoxEx7"
        Me.TextBoxEx7.NotNull = False
        Me.TextBoxEx7.PrimaryKey = False
        Me.TextBoxEx7.SearchKey = False
        Me.TextBoxEx7.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx7.TabIndex = 15
        Me.TextBoxEx7.Table = Nothing
        Me.TextBoxEx7.Tag = "OIB"
        '
        'TextBoxEx6
        '
        Me.TextBoxEx6.Location = New System.Drawing.Point(129, 129)
        Me.TextBoxEx6.Name = "TextBoxEx6"
        Me.TextBoxEx6.NotNull = False
        Me.TextBoxEx6.PrimaryKey = False
        Me.TextBoxEx6.SearchKey = False
        Me.TextBoxEx6.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx6.TabIndex = 13
        Me.TextBoxEx6.Table = Nothing
        Me.TextBoxEx6.Tag = "Telefon"
        '
        'TextBoxEx5
        '
        Me.TextBoxEx5.Location = New System.Drawing.Point(129, 103)
        Me.TextBoxEx5.Name = "TextBoxEx5"
        Me.TextBoxEx5.NotNull = False
        Me.TextBoxEx5.PrimaryKey = False
        Me.TextBoxEx5.SearchKey = False
        Me.TextBoxEx5.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx5.TabIndex = 11
        Me.TextBoxEx5.Table = Nothing
        Me.TextBoxEx5.Tag = "Mobitel"
        '
        'TextBoxEx4
        '
        Me.TextBoxEx4.Location = New System.Drawing.Point(129, 77)
        Me.TextBoxEx4.Name = "TextBoxEx4"
        Me.TextBoxEx4.NotNull = False
        Me.TextBoxEx4.PrimaryKey = False
        Me.TextBoxEx4.SearchKey = False
        Me.TextBoxEx4.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx4.TabIndex = 7
        Me.TextBoxEx4.Table = Nothing
        Me.TextBoxEx4.Tag = "Ime"
        '
        'TextBoxEx3
        '
        Me.TextBoxEx3.Location = New System.Drawing.Point(129, 51)
        Me.TextBoxEx3.Name = "TextBoxEx3"
        Me.TextBoxEx3.NotNull = True
        Me.TextBoxEx3.PrimaryKey = False
        Me.TextBoxEx3.SearchKey = False
        Me.TextBoxEx3.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx3.TabIndex = 3
        Me.TextBoxEx3.Table = Nothing
        Me.TextBoxEx3.Tag = "Prezime"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(129, 181)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(270, 67)
        Me.TextBoxEx2.TabIndex = 17
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "Adresa"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 158)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "OIB (dijete/zaposlenik)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Telefon"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Mobitel"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Ime odgovorne"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Prezime odgo."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = ""
        '
        'IdBox
        '
        Me.IdBox.AllowNegative = False
        Me.IdBox.AutoIncrement = False
        Me.IdBox.DecimalLength = 0
        Me.IdBox.FormatThousand = False
        Me.IdBox.IntegerLength = 0
        Me.IdBox.Location = New System.Drawing.Point(129, 25)
        Me.IdBox.Multiline = True
        Me.IdBox.Name = "NumberBox1"
        Me.IdBox.NotNull = True
        Me.IdBox.Number = 0
        Me.IdBox.PrimaryKey = True
        Me.IdBox.SearchKey = False
        Me.IdBox.Size = New System.Drawing.Size(65, 20)
        Me.IdBox.TabIndex = 1
        Me.IdBox.Table = Nothing
        Me.IdBox.Tag = "ID odgovorne"
        Me.IdBox.Text = "0.00"
        Me.IdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdBox.Value = "0.00"
        '
        'RecordEditForm4
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Name = "Frm110"
        Me.Text = "Odgovorne osobe"
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents IdBox As Digital.Controls.NumberBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx12 As Digital.Controls.TextBoxEx
    Private WithEvents Label14 As System.Windows.Forms.Label
End Class
