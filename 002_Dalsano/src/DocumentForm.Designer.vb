Imports Digital

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentForm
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentForm))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New Digital.Controls.TextBoxEx()
        Me.TimeBox1 = New Digital.Controls.TimeBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateBox1 = New Digital.Controls.DateBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DropDownEx1 = New Digital.Controls.DropDownEx()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MasterCtrl = New Dalsano.MasterControl()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New Digital.Controls.ListViewEx()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListView2 = New Digital.Controls.ListViewEx()
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Size = New System.Drawing.Size(767, 444)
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
        Me.GraphicLabel1.Text = "Stipula Contratto"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 499)
        Me.GraphicLabel2.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.Tab)
        Me.MainPanel.Controls.Add(Me.MasterCtrl)
        Me.MainPanel.Size = New System.Drawing.Size(767, 444)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 519)
        Me.ExitButton.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 519)
        Me.OkButton.TabIndex = 5
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 519)
        Me.GuideButton.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = ImageResources.GetImage43()
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(260, 519)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Documenti"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TimeBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DateBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DropDownEx1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(625, 108)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Stipula Contratto"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(16, 25)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(119, 13)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = "ImmobileCod"
        Me.LinkLabel1.Text = "Immobile a disposizione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Descrizione immobile in stipula"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(175, 48)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = True
        Me.TextBox1.Size = New System.Drawing.Size(431, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = "ImmobileDes"
        '
        'TimeBox1
        '
        Me.TimeBox1.Location = New System.Drawing.Point(382, 74)
        Me.TimeBox1.Name = "TimeBox1"
        Me.TimeBox1.Size = New System.Drawing.Size(57, 20)
        Me.TimeBox1.TabIndex = 7
        Me.TimeBox1.Tag = "StipulaOra"
        Me.TimeBox1.Value = String.Empty
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(285, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Ora Contratto"
        '
        'DateBox1
        '
        Me.DateBox1.CustomFormat = "dd/MM/yyyy"
        Me.DateBox1.DateValue = ""
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox1.Location = New System.Drawing.Point(175, 74)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = True
        Me.DateBox1.NumericValue = ""
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(100, 20)
        Me.DateBox1.TabIndex = 5
        Me.DateBox1.Tag = "StipulaData"
        Me.DateBox1.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Data Contratto"
        '
        'DropDownEx1
        '
        Me.DropDownEx1.CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.String_Type
        Me.DropDownEx1.DisplayMember = "ClientDes"
        Me.DropDownEx1.FormattingEnabled = True
        Me.DropDownEx1.Location = New System.Drawing.Point(175, 22)
        Me.DropDownEx1.LookupMember = "ClientDes"
        Me.DropDownEx1.MinSearchLength = 1
        Me.DropDownEx1.Name = "DropDownEx1"
        Me.DropDownEx1.NotNull = True
        Me.DropDownEx1.PrimaryKey = False
        Me.DropDownEx1.SearchKey = False
        Me.DropDownEx1.Size = New System.Drawing.Size(431, 21)
        Me.DropDownEx1.TabIndex = 1
        Me.DropDownEx1.TableName = "cliente"
        Me.DropDownEx1.Tag = "ImmobileCod"
        Me.DropDownEx1.ValueMember = "ClientCod"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = ImageResources.GetImage42()
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(391, 519)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 24)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Dati Immobiliari"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MasterCtrl
        '
        Me.MasterCtrl.Location = New System.Drawing.Point(10, 3)
        Me.MasterCtrl.Name = "MasterCtrl"
        Me.MasterCtrl.Size = New System.Drawing.Size(750, 200)
        Me.MasterCtrl.TabIndex = 0
        '
        'Tab
        '
        Me.Tab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.ImageList = Me.TabImages
        Me.Tab.Location = New System.Drawing.Point(12, 209)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(743, 211)
        Me.Tab.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(735, 181)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dati Stipula Contratto"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(735, 181)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dati Immobile"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListView2)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(735, 181)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Dati Immobiliari"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.All
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 6)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(723, 169)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.All
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(6, 6)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(723, 169)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject("TabImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, "")
        Me.TabImages.Images.SetKeyName(1, "")
        Me.TabImages.Images.SetKeyName(2, "")
        '
        'DocumentForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 550)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DocumentForm"
        Me.Text = "Stipula Contratto"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.Button2, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MasterCtrl As Dalsano.MasterControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DropDownEx1 As Digital.Controls.DropDownEx
    Friend WithEvents TimeBox1 As Digital.Controls.TimeBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As Digital.Controls.ListViewEx
    Friend WithEvents ListView2 As Digital.Controls.ListViewEx
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
End Class
