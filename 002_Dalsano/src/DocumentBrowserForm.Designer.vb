<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentBrowserForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentBrowserForm))
        Me.GridTag = New System.Windows.Forms.DataGridView
        Me.SaveButton = New System.Windows.Forms.Button
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CategoryBox = New Digital.Controls.ComboBoxEx
        Me.DocsBox = New Digital.Controls.ComboBoxEx
        Me.Editor = New DocumentEditor
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Viewer = New TXTextControl.TextControl
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.PdfButton = New System.Windows.Forms.Button
        CType(Me.GridTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Text = "POR DEFINIR"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.ForeColor = System.Drawing.Color.Maroon
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OkButton
        '
        Me.ToolTips.SetToolTip(Me.OkButton, "Guardar")
        '
        'GridTag
        '
        Me.GridTag.AllowUserToAddRows = False
        Me.GridTag.AllowUserToDeleteRows = False
        Me.GridTag.AllowUserToResizeRows = False
        Me.GridTag.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridTag.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GridTag.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTag.Location = New System.Drawing.Point(3, 31)
        Me.GridTag.MultiSelect = False
        Me.GridTag.Name = "GridTag"
        Me.GridTag.RowHeadersVisible = False
        Me.GridTag.Size = New System.Drawing.Size(114, 312)
        Me.GridTag.TabIndex = 10
        '
        'SaveButton
        '
        Me.SaveButton.Image = CType(ImageResources.GetImage39(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(382, 3)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(42, 24)
        Me.SaveButton.TabIndex = 13
        Me.ToolTips.SetToolTip(Me.SaveButton, "Guardar Cambios")
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'Tab
        '
        Me.Tab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.ImageList = Me.Images
        Me.Tab.Location = New System.Drawing.Point(4, 20)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(761, 382)
        Me.Tab.TabIndex = 14
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(753, 352)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Editor"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CategoryBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GridTag)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DocsBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SaveButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Editor)
        Me.SplitContainer1.Size = New System.Drawing.Size(747, 346)
        Me.SplitContainer1.SplitterDistance = 118
        Me.SplitContainer1.TabIndex = 17
        '
        'CategoryBox
        '
        Me.CategoryBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CategoryBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.CategoryBox.DisplayMember = "Data"
        Me.CategoryBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryBox.FormattingEnabled = True
        Me.CategoryBox.Location = New System.Drawing.Point(3, 3)
        Me.CategoryBox.Name = "CategoryBox"
        Me.CategoryBox.NotNull = False
        Me.CategoryBox.PrimaryKey = False
        Me.CategoryBox.SearchKey = False
        Me.CategoryBox.Size = New System.Drawing.Size(114, 21)
        Me.CategoryBox.TabIndex = 15
        Me.ToolTips.SetToolTip(Me.CategoryBox, "Categoría del Texto")
        Me.CategoryBox.ValueMember = "Data"
        '
        'DocsBox
        '
        Me.DocsBox.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String
        Me.DocsBox.DisplayMember = "Text"
        Me.DocsBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DocsBox.FormattingEnabled = True
        Me.DocsBox.Location = New System.Drawing.Point(3, 3)
        Me.DocsBox.Name = "DocsBox"
        Me.DocsBox.NotNull = False
        Me.DocsBox.PrimaryKey = False
        Me.DocsBox.SearchKey = False
        Me.DocsBox.Size = New System.Drawing.Size(370, 21)
        Me.DocsBox.TabIndex = 16
        Me.ToolTips.SetToolTip(Me.DocsBox, "Tipo de Documento")
        Me.DocsBox.ValueMember = "Codigo"
        '
        'Editor
        '
        Me.Editor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Editor.Location = New System.Drawing.Point(3, 30)
        Me.Editor.Name = "Editor"
        Me.Editor.Size = New System.Drawing.Size(614, 313)
        Me.Editor.TabIndex = 14
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Viewer)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(753, 352)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Prueba de Impresión"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Viewer
        '
        Me.Viewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Viewer.Font = New System.Drawing.Font("Courier New", 10.0!)
        Me.Viewer.Location = New System.Drawing.Point(7, 7)
        Me.Viewer.Name = "Viewer"
        Me.Viewer.Size = New System.Drawing.Size(738, 339)
        Me.Viewer.TabIndex = 0
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "textprocessing.png")
        Me.Images.Images.SetKeyName(1, "printpreview.png")
        '
        'PdfButton
        '
        Me.PdfButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PdfButton.Image = CType(resources.GetObject("PdfButton.Image"), System.Drawing.Image)
        Me.PdfButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PdfButton.Location = New System.Drawing.Point(101, 431)
        Me.PdfButton.Name = "PdfButton"
        Me.PdfButton.Size = New System.Drawing.Size(85, 23)
        Me.PdfButton.TabIndex = 16
        Me.PdfButton.Text = "Generar PDF"
        Me.PdfButton.UseVisualStyleBackColor = True
        Me.PdfButton.Visible = False
        '
        'DocumentBrowserForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(765, 461)
        Me.Controls.Add(Me.PdfButton)
        Me.Controls.Add(Me.Tab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DocumentBrowserForm"
        Me.Text = "A DEFINIR"
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.Tab, 0)
        Me.Controls.SetChildIndex(Me.PdfButton, 0)
        CType(Me.GridTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridTag As System.Windows.Forms.DataGridView
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Editor As DocumentEditor
    Friend WithEvents DocsBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CategoryBox As Digital.Controls.ComboBoxEx
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents PdfButton As System.Windows.Forms.Button
    Friend WithEvents Viewer As TXTextControl.TextControl

End Class
