<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordLinkForm
   Inherits Digital.Forms.FrmGraphics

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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordLinkForm))
      Me.RemoveButton = New System.Windows.Forms.Button
      Me.Label2 = New System.Windows.Forms.Label
      Me.AddButton = New System.Windows.Forms.Button
      Me.Label1 = New System.Windows.Forms.Label
      Me.ListView1 = New Digital.Controls.ListViewEx
      Me.ListView2 = New Digital.Controls.ListViewEx
      Me.Label3 = New System.Windows.Forms.Label
      Me.TextBox1 = New System.Windows.Forms.TextBox
      Me.SearchButton = New System.Windows.Forms.Button
      Me.Label4 = New System.Windows.Forms.Label
      Me.TextBox2 = New System.Windows.Forms.TextBox
      Me.Label5 = New System.Windows.Forms.Label
      Me.SuspendLayout()
      '
      'GraphicLabel1
      '
      Me.GraphicLabel1.TabIndex = 0
      Me.GraphicLabel1.Text = "L.C."
      '
      'GraphicLabel2
      '
      Me.GraphicLabel2.TabIndex = 12
      '
      'ExitButton
      '
      Me.ExitButton.Location = New System.Drawing.Point(577, 434)
      Me.ExitButton.TabIndex = 15
      Me.ExitButton.Visible = False
      '
      'OkButton
      '
      Me.OkButton.Location = New System.Drawing.Point(668, 434)
      Me.OkButton.TabIndex = 16
      '
      'GuideButton
      '
      Me.GuideButton.Location = New System.Drawing.Point(15, 434)
      Me.GuideButton.TabIndex = 13
      '
      'RemoveButton
      '
      Me.RemoveButton.Image = CType(resources.GetObject("RemoveButton.Image"), System.Drawing.Image)
      Me.RemoveButton.Location = New System.Drawing.Point(350, 195)
      Me.RemoveButton.Name = "RemoveButton"
      Me.RemoveButton.Size = New System.Drawing.Size(45, 45)
      Me.RemoveButton.TabIndex = 8
      Me.RemoveButton.UseVisualStyleBackColor = True
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.Location = New System.Drawing.Point(9, 223)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(305, 17)
      Me.Label2.TabIndex = 10
      Me.Label2.Text = "Relazioni presenti nella copia originale"
      '
      'AddButton
      '
      Me.AddButton.Image = CType(resources.GetObject("AddButton.Image"), System.Drawing.Image)
      Me.AddButton.Location = New System.Drawing.Point(405, 195)
      Me.AddButton.Name = "AddButton"
      Me.AddButton.Size = New System.Drawing.Size(45, 45)
      Me.AddButton.TabIndex = 9
      Me.AddButton.UseVisualStyleBackColor = True
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.Location = New System.Drawing.Point(12, 35)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(188, 17)
      Me.Label1.TabIndex = 1
      Me.Label1.Text = "Relazioni presenti nella copia"
      '
      'ListView1
      '
      Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
      Me.ListView1.FullRowSelect = True
      Me.ListView1.GridLines = True
      Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
      Me.ListView1.HideSelection = False
      Me.ListView1.Location = New System.Drawing.Point(12, 60)
      Me.ListView1.MultiSelect = False
      Me.ListView1.Name = "ListView1"
      Me.ListView1.Size = New System.Drawing.Size(741, 125)
      Me.ListView1.TabIndex = 7
      Me.ListView1.UseCompatibleStateImageBehavior = False
      Me.ListView1.View = System.Windows.Forms.View.Details
      '
      'ListView2
      '
      Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Yes
      Me.ListView2.FullRowSelect = True
      Me.ListView2.GridLines = True
      Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
      Me.ListView2.HideSelection = False
      Me.ListView2.Location = New System.Drawing.Point(12, 246)
      Me.ListView2.Name = "ListView2"
      Me.ListView2.Size = New System.Drawing.Size(741, 125)
      Me.ListView2.TabIndex = 11
      Me.ListView2.UseCompatibleStateImageBehavior = False
      Me.ListView2.View = System.Windows.Forms.View.Details
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.Location = New System.Drawing.Point(290, 31)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(68, 17)
      Me.Label3.TabIndex = 2
      Me.Label3.Text = "Data Arriv."
      '
      'TextBox1
      '
      Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox1.Location = New System.Drawing.Point(373, 28)
      Me.TextBox1.Name = "TextBox1"
      Me.TextBox1.Size = New System.Drawing.Size(120, 23)
      Me.TextBox1.TabIndex = 3
      '
      'SearchButton
      '
      Me.SearchButton.Image = CType(resources.GetObject("SearchButton.Image"), System.Drawing.Image)
      Me.SearchButton.Location = New System.Drawing.Point(718, 27)
      Me.SearchButton.Name = "SearchButton"
      Me.SearchButton.Size = New System.Drawing.Size(35, 25)
      Me.SearchButton.TabIndex = 6
      Me.SearchButton.UseVisualStyleBackColor = True
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label4.Location = New System.Drawing.Point(505, 31)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(45, 17)
      Me.Label4.TabIndex = 4
      Me.Label4.Text = "Prot."
      '
      'TextBox2
      '
      Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox2.Location = New System.Drawing.Point(580, 28)
      Me.TextBox2.Name = "TextBox2"
      Me.TextBox2.Size = New System.Drawing.Size(120, 23)
      Me.TextBox2.TabIndex = 5
      '
      'Label5
      '
      Me.Label5.AutoSize = True
      Me.Label5.BackColor = System.Drawing.Color.LightSalmon
      Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
      Me.Label5.Location = New System.Drawing.Point(156, 438)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(363, 17)
      Me.Label5.TabIndex = 14
      Me.Label5.Text = "Rel. Pos. e Rel. Log. postate tra le Scritture Private sottoposte al Cons. Naz."
      Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'RecordLinkForm
      '
      Me.ClientSize = New System.Drawing.Size(765, 461)
      Me.Controls.Add(Me.Label5)
      Me.Controls.Add(Me.TextBox2)
      Me.Controls.Add(Me.Label4)
      Me.Controls.Add(Me.SearchButton)
      Me.Controls.Add(Me.TextBox1)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.ListView2)
      Me.Controls.Add(Me.ListView1)
      Me.Controls.Add(Me.RemoveButton)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.AddButton)
      Me.Controls.Add(Me.Label1)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "Frm608"
      Me.Text = "Relazioni Postali e Relazioni Log."
      Me.Controls.SetChildIndex(Me.GuideButton, 0)
      Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
      Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
      Me.Controls.SetChildIndex(Me.OkButton, 0)
      Me.Controls.SetChildIndex(Me.ExitButton, 0)
      Me.Controls.SetChildIndex(Me.Label1, 0)
      Me.Controls.SetChildIndex(Me.AddButton, 0)
      Me.Controls.SetChildIndex(Me.Label2, 0)
      Me.Controls.SetChildIndex(Me.RemoveButton, 0)
      Me.Controls.SetChildIndex(Me.ListView1, 0)
      Me.Controls.SetChildIndex(Me.ListView2, 0)
      Me.Controls.SetChildIndex(Me.Label3, 0)
      Me.Controls.SetChildIndex(Me.TextBox1, 0)
      Me.Controls.SetChildIndex(Me.SearchButton, 0)
      Me.Controls.SetChildIndex(Me.Label4, 0)
      Me.Controls.SetChildIndex(Me.TextBox2, 0)
      Me.Controls.SetChildIndex(Me.Label5, 0)
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents RemoveButton As System.Windows.Forms.Button
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents AddButton As System.Windows.Forms.Button
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents ListView1 As Digital.Controls.ListViewEx
   Friend WithEvents ListView2 As Digital.Controls.ListViewEx
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
   Friend WithEvents SearchButton As System.Windows.Forms.Button
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
   Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
