<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm9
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm9))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.GetDetailsGroup = New System.Windows.Forms.GroupBox
        Me.GetNumberBox = New Digital.Controls.NumberBox
        Me.MainPanel.SuspendLayout()
        Me.GetDetailsGroup.SuspendLayout()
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
        Me.GraphicLabel1.TabIndex = 0
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.GetDetailsGroup)
        Me.MainPanel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(115, 60)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = False
        Me.TextBoxEx1.Size = New System.Drawing.Size(500, 20)
        Me.TextBoxEx1.TabIndex = 3
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "Nombre"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Descripcion"
        '
        'GetDetailsGroup
        '
        Me.GetDetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetDetailsGroup.Controls.Add(Me.GetNumberBox)
        Me.GetDetailsGroup.Controls.Add(Me.Label1)
        Me.GetDetailsGroup.Controls.Add(Me.TextBoxEx1)
        Me.GetDetailsGroup.Controls.Add(Me.Label3)
        Me.GetDetailsGroup.Location = New System.Drawing.Point(10, 15)
        Me.GetDetailsGroup.Name = "GroupBox1"
        Me.GetDetailsGroup.Size = New System.Drawing.Size(740, 330)
        Me.GetDetailsGroup.TabIndex = 0
        Me.GetDetailsGroup.TabStop = False
        Me.GetDetailsGroup.Text = "Datos Generales"
        '
        'GetNumberBox
        '
        Me.GetNumberBox.AllowNegative = False
        Me.GetNumberBox.AutoIncrement = False
        Me.GetNumberBox.DecimalLength = 0
        Me.GetNumberBox.FormatThousand = False
        Me.GetNumberBox.IntegerLength = 0
        Me.GetNumberBox.Location = New System.Drawing.Point(115, 25)
        Me.GetNumberBox.Multiline = True
        Me.GetNumberBox.Name = "NumberBox1"
        Me.GetNumberBox.NotNull = True
        Me.GetNumberBox.Number = 0
        Me.GetNumberBox.PrimaryKey = True
        Me.GetNumberBox.SearchKey = False
        Me.GetNumberBox.Size = New System.Drawing.Size(65, 20)
        Me.GetNumberBox.TabIndex = 1
        Me.GetNumberBox.Table = Nothing
        Me.GetNumberBox.Tag = "Codigo"
        Me.GetNumberBox.Text = ""
        Me.GetNumberBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetNumberBox.Value = ""
        '
        'RecordEditForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Name = "Frm606"
        Me.Text = "Frm606"
        Me.MainPanel.ResumeLayout(False)
        Me.GetDetailsGroup.ResumeLayout(False)
        Me.GetDetailsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents GetDetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetNumberBox As Digital.Controls.NumberBox
End Class
