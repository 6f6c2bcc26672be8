<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm
  Inherits Digital.Forms.FrmGraphics

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso Not components Is Nothing Then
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportPrintForm))
    Me.Label1 = New System.Windows.Forms.Label
    Me.ComboBoxEx1 = New Digital.Controls.ComboBoxEx
    Me.PrintButton = New System.Windows.Forms.Button
    Me.ReportViewer = New DataDynamics.ActiveReports.Viewer.Viewer
    Me.WordButton = New System.Windows.Forms.Button
    Me.PdfButton = New System.Windows.Forms.Button
    Me.ModelLabel = New System.Windows.Forms.Label
    Me.Descr1 = New System.Windows.Forms.Label
    Me.HtmlButton = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'GraphicLabel1
    '
    Me.GraphicLabel1.Text = "Stampa documento: IN LAVORAZIONE"
    '
    'OkButton
    '
    Me.OkButton.Visible = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(10, 30)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(86, 13)
    Me.Label1.TabIndex = 10
    Me.Label1.Text = "Documento PDF"
    '
    'ComboBoxEx1
    '
    Me.ComboBoxEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Integer
    Me.ComboBoxEx1.DisplayMember = "Text"
    Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboBoxEx1.FormattingEnabled = True
    Me.ComboBoxEx1.Location = New System.Drawing.Point(115, 25)
    Me.ComboBoxEx1.Name = "ComboBoxEx1"
    Me.ComboBoxEx1.NotNull = False
    Me.ComboBoxEx1.PrimaryKey = False
    Me.ComboBoxEx1.SearchKey = False
    Me.ComboBoxEx1.Size = New System.Drawing.Size(525, 21)
    Me.ComboBoxEx1.TabIndex = 11
    Me.ComboBoxEx1.ValueMember = "Data"
    '
    'PrintButton
    '
    Me.PrintButton.Image = CType(resources.GetObject("PrintButton.Image"), System.Drawing.Image)
    Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PrintButton.Location = New System.Drawing.Point(655, 25)
    Me.PrintButton.Name = "PrintButton"
    Me.PrintButton.Size = New System.Drawing.Size(100, 23)
    Me.PrintButton.TabIndex = 12
    Me.PrintButton.Text = "        Visualizza"
    Me.PrintButton.UseVisualStyleBackColor = True
    '
    'ReportViewer
    '
    Me.ReportViewer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.ReportViewer.BackColor = System.Drawing.SystemColors.Control
    Me.ReportViewer.Document = New DataDynamics.ActiveReports.Document.Document("LAVORAZIONE")
    Me.ReportViewer.Location = New System.Drawing.Point(15, 60)
    Me.ReportViewer.Name = "ReportViewer"
    Me.ReportViewer.ReportViewer.BackColor = System.Drawing.SystemColors.Control
    Me.ReportViewer.ReportViewer.CurrentPage = 0
    Me.ReportViewer.ReportViewer.MultiplePageCols = 2
    Me.ReportViewer.ReportViewer.MultiplePageRows = 3
    Me.ReportViewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
    Me.ReportViewer.Size = New System.Drawing.Size(740, 340)
    Me.ReportViewer.TabIndex = 13
    Me.ReportViewer.TableOfContents.Text = "Indice"
    Me.ReportViewer.TableOfContents.Width = 200
    Me.ReportViewer.TabTitleLength = 35
    Me.ReportViewer.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    '
    'WordButton
    '
    Me.WordButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.WordButton.Image = CType(resources.GetObject("WordButton.Image"), System.Drawing.Image)
    Me.WordButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.WordButton.Location = New System.Drawing.Point(100, 431)
    Me.WordButton.Name = "WordButton"
    Me.WordButton.Size = New System.Drawing.Size(85, 23)
    Me.WordButton.TabIndex = 14
    Me.WordButton.Text = "        Word"
    Me.WordButton.UseVisualStyleBackColor = True
    '
    'PdfButton
    '
    Me.PdfButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.PdfButton.Image = CType(resources.GetObject("PdfButton.Image"), System.Drawing.Image)
    Me.PdfButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PdfButton.Location = New System.Drawing.Point(190, 431)
    Me.PdfButton.Name = "PdfButton"
    Me.PdfButton.Size = New System.Drawing.Size(85, 23)
    Me.PdfButton.TabIndex = 15
    Me.PdfButton.Text = "        Pdf"
    Me.PdfButton.UseVisualStyleBackColor = True
    '
    'ModelLabel
    '
    Me.ModelLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ModelLabel.AutoSize = True
    Me.ModelLabel.Location = New System.Drawing.Point(394, 436)
    Me.ModelLabel.Name = "ModelLabel"
    Me.ModelLabel.Size = New System.Drawing.Size(44, 13)
    Me.ModelLabel.TabIndex = 16
    Me.ModelLabel.Text = "Codice:"
    Me.ModelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ModelLabel.Visible = False
    '
    'Descr1
    '
    Me.Descr1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Descr1.AutoSize = True
    Me.Descr1.BackColor = System.Drawing.Color.White
    Me.Descr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Descr1.Location = New System.Drawing.Point(444, 436)
    Me.Descr1.Name = "Descr1"
    Me.Descr1.Size = New System.Drawing.Size(15, 15)
    Me.Descr1.TabIndex = 17
    Me.Descr1.Text = "FO"
    Me.Descr1.Visible = False
    '
    'HtmlButton
    '
    Me.HtmlButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.HtmlButton.Image = CType(ImageResources.GetImage25(), System.Drawing.Image)
    Me.HtmlButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.HtmlButton.Location = New System.Drawing.Point(281, 431)
    Me.HtmlButton.Name = "HtmlButton"
    Me.HtmlButton.Size = New System.Drawing.Size(85, 23)
    Me.HtmlButton.TabIndex = 18
    Me.HtmlButton.Text = "        Html"
    Me.HtmlButton.UseVisualStyleBackColor = True
    '
    'ReportPrintForm
    '
    Me.ClientSize = New System.Drawing.Size(765, 461)
    Me.Controls.Add(Me.HtmlButton)
    Me.Controls.Add(Me.Descr1)
    Me.Controls.Add(Me.ModelLabel)
    Me.Controls.Add(Me.PdfButton)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.ComboBoxEx1)
    Me.Controls.Add(Me.ReportViewer)
    Me.Controls.Add(Me.PrintButton)
    Me.Controls.Add(Me.WordButton)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "FrmPrt"
    Me.Text = "Stampa documento: IN LAVORAZIONE"
    Me.Controls.SetChildIndex(Me.GuideButton, 0)
    Me.Controls.SetChildIndex(Me.WordButton, 0)
    Me.Controls.SetChildIndex(Me.PrintButton, 0)
    Me.Controls.SetChildIndex(Me.ReportViewer, 0)
    Me.Controls.SetChildIndex(Me.ComboBoxEx1, 0)
    Me.Controls.SetChildIndex(Me.Label1, 0)
    Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
    Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
    Me.Controls.SetChildIndex(Me.OkButton, 0)
    Me.Controls.SetChildIndex(Me.ExitButton, 0)
    Me.Controls.SetChildIndex(Me.PdfButton, 0)
    Me.Controls.SetChildIndex(Me.ModelLabel, 0)
    Me.Controls.SetChildIndex(Me.Descr1, 0)
    Me.Controls.SetChildIndex(Me.HtmlButton, 0)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
  Friend WithEvents PrintButton As System.Windows.Forms.Button
  Friend WithEvents ReportViewer As DataDynamics.ActiveReports.Viewer.Viewer
  Friend WithEvents WordButton As System.Windows.Forms.Button
  Friend WithEvents PdfButton As System.Windows.Forms.Button
  Friend WithEvents ModelLabel As System.Windows.Forms.Label
  Friend WithEvents Descr1 As System.Windows.Forms.Label
  Friend WithEvents HtmlButton As System.Windows.Forms.Button
End Class
