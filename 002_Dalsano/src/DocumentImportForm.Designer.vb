<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentImportForm
    Inherits Digital.Forms.FrmGraphics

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DocTypeBox = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.NumberBox1 = New Digital.Controls.NumberBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RunButton = New System.Windows.Forms.Button
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.FileNameBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DocGroupBox = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ErrorBox = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.DocList = New Digital.Controls.ListViewEx
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.DocGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Almacenes"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 5
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 0
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 7
        Me.OkButton.Visible = False
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DocTypeBox)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DateBox1)
        Me.GroupBox1.Controls.Add(Me.NumberBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 130)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Busqueda por Documento"
        '
        'DocTypeBox
        '
        Me.DocTypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DocTypeBox.FormattingEnabled = True
        Me.DocTypeBox.Location = New System.Drawing.Point(268, 52)
        Me.DocTypeBox.Name = "DocTypeBox"
        Me.DocTypeBox.Size = New System.Drawing.Size(103, 21)
        Me.DocTypeBox.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(265, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Tipo de Doc."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(159, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Fecha Doc."
        '
        'DateBox1
        '
        Me.DateBox1.CustomFormat = "dd/MM/yy"
        Me.DateBox1.DateValue = ""
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox1.Location = New System.Drawing.Point(162, 53)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = ""
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(100, 20)
        Me.DateBox1.TabIndex = 3
        Me.DateBox1.Tag = "doc_fecha"
        Me.DateBox1.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'NumberBox1
        '
        Me.NumberBox1.AllowNegative = False
        Me.NumberBox1.AutoIncrement = False
        Me.NumberBox1.DecimalLength = 0
        Me.NumberBox1.FormatThousand = False
        Me.NumberBox1.IntegerLength = 0
        Me.NumberBox1.Location = New System.Drawing.Point(16, 54)
        Me.NumberBox1.Multiline = True
        Me.NumberBox1.Name = "NumberBox1"
        Me.NumberBox1.NotNull = False
        Me.NumberBox1.Number = 0
        Me.NumberBox1.PrimaryKey = False
        Me.NumberBox1.SearchKey = False
        Me.NumberBox1.Size = New System.Drawing.Size(140, 20)
        Me.NumberBox1.TabIndex = 1
        Me.NumberBox1.Table = Nothing
        Me.NumberBox1.Text = ""
        Me.NumberBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberBox1.Value = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Brown
        Me.Label2.Location = New System.Drawing.Point(38, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Para buscar enter... , Para limpiar f5 o click aqui >"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = ImageResources.GetImage45()
        Me.PictureBox1.Location = New System.Drawing.Point(16, 81)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numero de Doc."
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.RunButton)
        Me.GroupBox2.Controls.Add(Me.BrowseButton)
        Me.GroupBox2.Controls.Add(Me.FileNameBox)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(402, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(351, 130)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Importacion Grabacion Dbf"
        '
        'RunButton
        '
        Me.RunButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunButton.Enabled = False
        Me.RunButton.Image = ImageResources.GetImage30()
        Me.RunButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RunButton.Location = New System.Drawing.Point(247, 84)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(85, 24)
        Me.RunButton.TabIndex = 3
        Me.RunButton.Text = "Leer Dbf"
        Me.RunButton.UseVisualStyleBackColor = True
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetImage02()
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(13, 84)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(85, 24)
        Me.BrowseButton.TabIndex = 2
        Me.BrowseButton.Text = "Buscar Dbf"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'FileNameBox
        '
        Me.FileNameBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileNameBox.Location = New System.Drawing.Point(13, 54)
        Me.FileNameBox.Name = "FileNameBox"
        Me.FileNameBox.Size = New System.Drawing.Size(319, 20)
        Me.FileNameBox.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Dbf"
        '
        'DocGroupBox
        '
        Me.DocGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DocGroupBox.Controls.Add(Me.Label5)
        Me.DocGroupBox.Controls.Add(Me.ErrorBox)
        Me.DocGroupBox.Controls.Add(Me.Label4)
        Me.DocGroupBox.Controls.Add(Me.DocList)
        Me.DocGroupBox.Location = New System.Drawing.Point(13, 165)
        Me.DocGroupBox.Name = "DocGroupBox"
        Me.DocGroupBox.Size = New System.Drawing.Size(734, 237)
        Me.DocGroupBox.TabIndex = 4
        Me.DocGroupBox.TabStop = False
        Me.DocGroupBox.Text = "Docutmentos a Grabar"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(574, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Errores o no Batidos"
        '
        'ErrorBox
        '
        Me.ErrorBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ErrorBox.FormattingEnabled = True
        Me.ErrorBox.Location = New System.Drawing.Point(577, 44)
        Me.ErrorBox.Name = "ErrorBox"
        Me.ErrorBox.Size = New System.Drawing.Size(144, 173)
        Me.ErrorBox.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Documentos a Batir"
        '
        'DocList
        '
        Me.DocList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DocList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.[True]
        Me.DocList.FullRowSelect = True
        Me.DocList.GridLines = True
        Me.DocList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DocList.Location = New System.Drawing.Point(7, 44)
        Me.DocList.Name = "DocList"
        Me.DocList.Size = New System.Drawing.Size(563, 173)
        Me.DocList.TabIndex = 1
        Me.DocList.UseCompatibleStateImageBehavior = False
        Me.DocList.View = System.Windows.Forms.View.Details
        '
        'DocumentImportForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.DocGroupBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm803"
        Me.Text = "IMPORTACION DE GRABACIONES DESDE UN DBF"
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.DocGroupBox, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.DocGroupBox.ResumeLayout(False)
        Me.DocGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents FileNameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RunButton As System.Windows.Forms.Button
    Friend WithEvents DocGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DocList As Digital.Controls.ListViewEx
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ErrorBox As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents DocTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
