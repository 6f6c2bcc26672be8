<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FieldEditForm2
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
    'Non modificarla nella finestra del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FieldEditForm2))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.TypeCombo = New Digital.Controls.ComboBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.IdBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.Images.SetKeyName(0, "ui_check_box_uncheck.png")
        Me.Images.Images.SetKeyName(1, "ui_check_box.png")
        Me.Images.Images.SetKeyName(2, "ui_tree_node.png")
        Me.Images.Images.SetKeyName(3, "ui_tree_node_checked.png")
        Me.Images.Images.SetKeyName(4, "ui_tree_node_radio_checked.png")
        Me.Images.Images.SetKeyName(5, "ui_button.png")
        Me.Images.Images.SetKeyName(6, "arrow_refresh.png")
        Me.Images.Images.SetKeyName(7, "cross.png")
        Me.Images.Images.SetKeyName(8, "disk.png")
        Me.Images.Images.SetKeyName(9, "printer.png")
        Me.Images.Images.SetKeyName(10, "folder.png")
        Me.Images.Images.SetKeyName(11, "add.gif")
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.DetailsGroup)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 51)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(270, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "FLD1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "TEXT LABEL"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.TypeCombo)
        Me.DetailsGroup.Controls.Add(Me.Label4)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx2)
        Me.DetailsGroup.Controls.Add(Me.Label2)
        Me.DetailsGroup.Controls.Add(Me.IdBox)
        Me.DetailsGroup.Controls.Add(Me.Label1)
        Me.DetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.DetailsGroup.Controls.Add(Me.Label3)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 15)
        Me.DetailsGroup.Name = "GroupBox1"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 330)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "frm404"
        '
        'TypeCombo
        '
        Me.TypeCombo.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.[String]
        Me.TypeCombo.DisplayMember = "FLD2"
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Location = New System.Drawing.Point(115, 77)
        Me.TypeCombo.Name = "ComboBox1"
        Me.TypeCombo.NotNull = True
        Me.TypeCombo.PrimaryKey = False
        Me.TypeCombo.SearchKey = False
        Me.TypeCombo.Size = New System.Drawing.Size(270, 21)
        Me.TypeCombo.TabIndex = 5
        Me.TypeCombo.Tag = "FLD2"
        Me.TypeCombo.ValueMember = "FLD2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 80)
        Me.Label4.Name = "Label2"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "FLD2"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(115, 104)
        Me.TextBoxEx2.Multiline = True
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.NotNull = False
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = False
        Me.TextBoxEx2.Size = New System.Drawing.Size(598, 91)
        Me.TextBoxEx2.TabIndex = 7
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "FLD4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 107)
        Me.Label2.Name = "Label4"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "FLD4"
        '
        'IdBox
        '
        Me.IdBox.AllowNegative = False
        Me.IdBox.AutoIncrement = False
        Me.IdBox.DecimalLength = 0
        Me.IdBox.FormatThousand = False
        Me.IdBox.IntegerLength = 0
        Me.IdBox.Location = New System.Drawing.Point(115, 25)
        Me.IdBox.Multiline = True
        Me.IdBox.Name = "NumberBox1"
        Me.IdBox.NotNull = True
        Me.IdBox.Number = 0
        Me.IdBox.PrimaryKey = True
        Me.IdBox.SearchKey = False
        Me.IdBox.Size = New System.Drawing.Size(65, 20)
        Me.IdBox.TabIndex = 1
        Me.IdBox.Table = Nothing
        Me.IdBox.Tag = "FLD2"
        Me.IdBox.Text = "0"
        Me.IdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdBox.Value = "0"
        '
        'FieldEditForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm404"
        Me.Text = "FormBase"
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents IdBox As Digital.Controls.NumberBox
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TypeCombo As Digital.Controls.ComboBoxEx
End Class
