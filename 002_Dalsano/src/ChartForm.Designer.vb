<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartForm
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
        Me.ParametersGroup = New System.Windows.Forms.GroupBox
        Me.ThirdLabel = New System.Windows.Forms.Label
        Me.ThirdComboBox = New Digital.Controls.ComboBoxEx
        Me.ChartTypeBox = New System.Windows.Forms.ComboBox
        Me.Chart3DCheckBox = New System.Windows.Forms.CheckBox
        Me.DataChart = New SoftwareFX.ChartFX.Lite.Chart
        Me.SecondLabel = New System.Windows.Forms.Label
        Me.SecondComboBox = New Digital.Controls.ComboBoxEx
        Me.FirstComboBox = New Digital.Controls.ComboBoxEx
        Me.FirstLabel = New System.Windows.Forms.Label
        Me.ParametersGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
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
        'ParametersGroup
        '
        Me.ParametersGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ParametersGroup.Controls.Add(Me.ThirdLabel)
        Me.ParametersGroup.Controls.Add(Me.ThirdComboBox)
        Me.ParametersGroup.Controls.Add(Me.ChartTypeBox)
        Me.ParametersGroup.Controls.Add(Me.Chart3DCheckBox)
        Me.ParametersGroup.Controls.Add(Me.DataChart)
        Me.ParametersGroup.Controls.Add(Me.SecondLabel)
        Me.ParametersGroup.Controls.Add(Me.SecondComboBox)
        Me.ParametersGroup.Controls.Add(Me.FirstComboBox)
        Me.ParametersGroup.Controls.Add(Me.FirstLabel)
        Me.ParametersGroup.Location = New System.Drawing.Point(6, 26)
        Me.ParametersGroup.Name = "ParametersGroup"
        Me.ParametersGroup.Size = New System.Drawing.Size(740, 381)
        Me.ParametersGroup.TabIndex = 1
        Me.ParametersGroup.TabStop = False
        Me.ParametersGroup.Text = "Avanzamento ricognizione bene storico per soggetto"
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Location = New System.Drawing.Point(11, 84)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(64, 13)
        Me.ThirdLabel.TabIndex = 4
        Me.ThirdLabel.Text = "Tipo Grafico"
        '
        'ThirdComboBox
        '
        Me.ThirdComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.ThirdComboBox.DisplayMember = "Description"
        Me.ThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdComboBox.FormattingEnabled = True
        Me.ThirdComboBox.Location = New System.Drawing.Point(111, 81)
        Me.ThirdComboBox.Name = "ThirdComboBox"
        Me.ThirdComboBox.NotNull = False
        Me.ThirdComboBox.PrimaryKey = False
        Me.ThirdComboBox.SearchKey = False
        Me.ThirdComboBox.Size = New System.Drawing.Size(220, 21)
        Me.ThirdComboBox.TabIndex = 5
        Me.ThirdComboBox.Tag = ""
        Me.ThirdComboBox.ValueMember = "Data"
        '
        'ChartTypeBox
        '
        Me.ChartTypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChartTypeBox.FormattingEnabled = True
        Me.ChartTypeBox.Items.AddRange(New Object() {"Grafico a torta", "Grafico a barre"})
        Me.ChartTypeBox.Location = New System.Drawing.Point(390, 27)
        Me.ChartTypeBox.Name = "ChartTypeBox"
        Me.ChartTypeBox.Size = New System.Drawing.Size(121, 21)
        Me.ChartTypeBox.TabIndex = 6
        '
        'Chart3DCheckBox
        '
        Me.Chart3DCheckBox.AutoSize = True
        Me.Chart3DCheckBox.Location = New System.Drawing.Point(390, 56)
        Me.Chart3DCheckBox.Name = "Chart3DCheckBox"
        Me.Chart3DCheckBox.Size = New System.Drawing.Size(96, 17)
        Me.Chart3DCheckBox.TabIndex = 7
        Me.Chart3DCheckBox.Text = "Grafico in 3 D"
        Me.Chart3DCheckBox.UseVisualStyleBackColor = True
        '
        'DataChart
        '
        Me.DataChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DataChart.Gallery = SoftwareFX.ChartFX.Lite.Gallery.Pie
        Me.DataChart.Location = New System.Drawing.Point(111, 111)
        Me.DataChart.Name = "DataChart"
        Me.DataChart.NSeries = 1
        Me.DataChart.Size = New System.Drawing.Size(609, 251)
        Me.DataChart.TabIndex = 8
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(11, 57)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(76, 13)
        Me.SecondLabel.TabIndex = 2
        Me.SecondLabel.Text = "Tipologia bene"
        '
        'SecondComboBox
        '
        Me.SecondComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.SecondComboBox.DisplayMember = "Description"
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Location = New System.Drawing.Point(111, 54)
        Me.SecondComboBox.Name = "SecondComboBox"
        Me.SecondComboBox.NotNull = False
        Me.SecondComboBox.PrimaryKey = False
        Me.SecondComboBox.SearchKey = False
        Me.SecondComboBox.Size = New System.Drawing.Size(220, 21)
        Me.SecondComboBox.TabIndex = 3
        Me.SecondComboBox.Tag = ""
        Me.SecondComboBox.ValueMember = "Data"
        '
        'FirstComboBox
        '
        Me.FirstComboBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.FirstComboBox.DisplayMember = "Description"
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Location = New System.Drawing.Point(111, 27)
        Me.FirstComboBox.Name = "FirstComboBox"
        Me.FirstComboBox.NotNull = False
        Me.FirstComboBox.PrimaryKey = False
        Me.FirstComboBox.SearchKey = False
        Me.FirstComboBox.Size = New System.Drawing.Size(220, 21)
        Me.FirstComboBox.TabIndex = 1
        Me.FirstComboBox.Tag = ""
        Me.FirstComboBox.ValueMember = "Data"
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Location = New System.Drawing.Point(11, 30)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(44, 13)
        Me.FirstLabel.TabIndex = 0
        Me.FirstLabel.Text = "Ricerca"
        '
        'ChartForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.ParametersGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChartForm"
        Me.Text = "Statistiche varie"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ParametersGroup, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ParametersGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents FirstComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents SecondComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents DataChart As SoftwareFX.ChartFX.Lite.Chart
    Friend WithEvents Chart3DCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ChartTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdComboBox As Digital.Controls.ComboBoxEx

End Class
