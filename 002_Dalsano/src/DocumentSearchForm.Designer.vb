<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentSearchForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentSearchForm))
        Me.MasterCtrl = New Dalsano.MasterControl
        Me.PrintButton = New System.Windows.Forms.Button
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.SearchGroup = New System.Windows.Forms.GroupBox
        Me.StartTimeBox = New Digital.Controls.TimeBox
        Me.TimeLabel = New System.Windows.Forms.Label
        Me.ActiveCheck = New System.Windows.Forms.CheckBox
        Me.TextBoxEx2 = New Digital.Controls.TextBoxEx
        Me.RemarkLabel = New System.Windows.Forms.Label
        Me.TimeBox1 = New Digital.Controls.TimeBox
        Me.EndTimeLabel = New System.Windows.Forms.Label
        Me.TextBoxEx1 = New Digital.Controls.TextBoxEx
        Me.CodeLabel = New System.Windows.Forms.Label
        Me.TextBox1 = New Digital.Controls.TextBoxEx
        Me.DateBox = New Digital.Controls.DateBox
        Me.DateLabel = New System.Windows.Forms.Label
        Me.OpenButton = New System.Windows.Forms.Button
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.SummaryPage = New System.Windows.Forms.TabPage
        Me.DetailPage = New System.Windows.Forms.TabPage
        Me.SummaryList = New Digital.Controls.ListViewEx
        Me.HistoryPage = New System.Windows.Forms.TabPage
        Me.HistoryList = New Digital.Controls.ListViewEx
        Me.MainPanel.SuspendLayout()
        Me.SearchGroup.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.SummaryPage.SuspendLayout()
        Me.DetailPage.SuspendLayout()
        Me.HistoryPage.SuspendLayout()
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
        Me.GraphicLabel1.Text = "ORDINE PASTO NOLEGGIO-VEICOLO"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 499)
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.TabControl)
        Me.MainPanel.Controls.Add(Me.MasterCtrl)
        Me.MainPanel.Size = New System.Drawing.Size(767, 444)
        Me.MainPanel.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(670, 519)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(580, 519)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 519)
        Me.GuideButton.TabIndex = 4
        '
        'MasterCtrl
        '
        Me.MasterCtrl.Location = New System.Drawing.Point(10, 3)
        Me.MasterCtrl.Name = "MasterCtrl"
        Me.MasterCtrl.Size = New System.Drawing.Size(750, 200)
        Me.MasterCtrl.TabIndex = 0
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.Image = ImageResources.GetImage43()
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.Location = New System.Drawing.Point(260, 519)
        Me.PrintButton.Name = "Button1"
        Me.PrintButton.Size = New System.Drawing.Size(125, 24)
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Anteprima mod. 406"
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(16, 53)
        Me.DescriptionLabel.Name = "Label1"
        Me.DescriptionLabel.Size = New System.Drawing.Size(93, 13)
        Me.DescriptionLabel.TabIndex = 5
        Me.DescriptionLabel.Text = "Descrizione veicolo"
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.StartTimeBox)
        Me.SearchGroup.Controls.Add(Me.TimeLabel)
        Me.SearchGroup.Controls.Add(Me.ActiveCheck)
        Me.SearchGroup.Controls.Add(Me.TextBoxEx2)
        Me.SearchGroup.Controls.Add(Me.RemarkLabel)
        Me.SearchGroup.Controls.Add(Me.TimeBox1)
        Me.SearchGroup.Controls.Add(Me.EndTimeLabel)
        Me.SearchGroup.Controls.Add(Me.TextBoxEx1)
        Me.SearchGroup.Controls.Add(Me.CodeLabel)
        Me.SearchGroup.Controls.Add(Me.TextBox1)
        Me.SearchGroup.Controls.Add(Me.DateBox)
        Me.SearchGroup.Controls.Add(Me.DateLabel)
        Me.SearchGroup.Controls.Add(Me.DescriptionLabel)
        Me.SearchGroup.Location = New System.Drawing.Point(6, 6)
        Me.SearchGroup.Name = "GroupBox1"
        Me.SearchGroup.Size = New System.Drawing.Size(712, 131)
        Me.SearchGroup.TabIndex = 0
        Me.SearchGroup.TabStop = False
        Me.SearchGroup.Text = "Dati ordine pasto"
        '
        'StartTimeBox
        '
        Me.StartTimeBox.Location = New System.Drawing.Point(337, 23)
        Me.StartTimeBox.Name = "TimeBox1"
        Me.StartTimeBox.Size = New System.Drawing.Size(57, 20)
        Me.StartTimeBox.TabIndex = 3
        Me.StartTimeBox.Tag = "OPN_ORAP"
        Me.StartTimeBox.Value = ""
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.Location = New System.Drawing.Point(263, 26)
        Me.TimeLabel.Name = "Label5"
        Me.TimeLabel.Size = New System.Drawing.Size(68, 13)
        Me.TimeLabel.TabIndex = 2
        Me.TimeLabel.Text = "Ora pervenuto"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.AutoSize = True
        Me.ActiveCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ActiveCheck.Location = New System.Drawing.Point(562, 26)
        Me.ActiveCheck.Name = "CheckBox1"
        Me.ActiveCheck.Size = New System.Drawing.Size(101, 17)
        Me.ActiveCheck.TabIndex = 4
        Me.ActiveCheck.Tag = "OPN_INTE"
        Me.ActiveCheck.Text = "Non inventariato"
        Me.ActiveCheck.UseVisualStyleBackColor = True
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.Location = New System.Drawing.Point(133, 102)
        Me.TextBoxEx2.Name = "TextBox1"
        Me.TextBoxEx2.NotNull = True
        Me.TextBoxEx2.PrimaryKey = False
        Me.TextBoxEx2.SearchKey = True
        Me.TextBoxEx2.Size = New System.Drawing.Size(408, 20)
        Me.TextBoxEx2.TabIndex = 12
        Me.TextBoxEx2.Table = Nothing
        Me.TextBoxEx2.Tag = "OPN_NDOC"
        '
        'RemarkLabel
        '
        Me.RemarkLabel.AutoSize = True
        Me.RemarkLabel.Location = New System.Drawing.Point(16, 105)
        Me.RemarkLabel.Name = "Label4"
        Me.RemarkLabel.Size = New System.Drawing.Size(78, 13)
        Me.RemarkLabel.TabIndex = 11
        Me.RemarkLabel.Text = "Num. doc.pasto"
        '
        'TimeBox1
        '
        Me.TimeBox1.Location = New System.Drawing.Point(567, 76)
        Me.TimeBox1.Name = "TimeBox2"
        Me.TimeBox1.Size = New System.Drawing.Size(57, 20)
        Me.TimeBox1.TabIndex = 10
        Me.TimeBox1.Tag = "OPN_ORAC"
        Me.TimeBox1.Value = ""
        '
        'EndTimeLabel
        '
        Me.EndTimeLabel.AutoSize = True
        Me.EndTimeLabel.Location = New System.Drawing.Point(564, 53)
        Me.EndTimeLabel.Name = "Label6"
        Me.EndTimeLabel.Size = New System.Drawing.Size(69, 13)
        Me.EndTimeLabel.TabIndex = 7
        Me.EndTimeLabel.Text = "Ora consegna"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.Location = New System.Drawing.Point(133, 50)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NotNull = True
        Me.TextBoxEx1.PrimaryKey = False
        Me.TextBoxEx1.SearchKey = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(408, 20)
        Me.TextBoxEx1.TabIndex = 6
        Me.TextBoxEx1.Table = Nothing
        Me.TextBoxEx1.Tag = "OPN_VEIC"
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Location = New System.Drawing.Point(16, 79)
        Me.CodeLabel.Name = "Label3"
        Me.CodeLabel.Size = New System.Drawing.Size(78, 13)
        Me.CodeLabel.TabIndex = 8
        Me.CodeLabel.Text = "Documento rif."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(133, 76)
        Me.TextBox1.Name = "TextBoxEx2"
        Me.TextBox1.NotNull = False
        Me.TextBox1.PrimaryKey = False
        Me.TextBox1.SearchKey = True
        Me.TextBox1.Size = New System.Drawing.Size(408, 20)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Table = Nothing
        Me.TextBox1.Tag = "OPN_DOFO"
        '
        'DateBox
        '
        Me.DateBox.CustomFormat = "dd MMM yyyy"
        Me.DateBox.DateValue = ""
        Me.DateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox.Location = New System.Drawing.Point(133, 22)
        Me.DateBox.Name = "DateBox1"
        Me.DateBox.NotNull = True
        Me.DateBox.NumericValue = ""
        Me.DateBox.PrimaryKey = False
        Me.DateBox.SearchKey = False
        Me.DateBox.Size = New System.Drawing.Size(100, 20)
        Me.DateBox.TabIndex = 1
        Me.DateBox.Tag = "OPN_DTAP"
        Me.DateBox.Value = New Date(2008, 4, 6, 0, 0, 0, 0)
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Location = New System.Drawing.Point(16, 26)
        Me.DateLabel.Name = "Label2"
        Me.DateLabel.Size = New System.Drawing.Size(74, 13)
        Me.DateLabel.TabIndex = 0
        Me.DateLabel.Text = "Data pervenuto"
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Image = ImageResources.GetImage42()
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(391, 519)
        Me.OpenButton.Name = "Button2"
        Me.OpenButton.Size = New System.Drawing.Size(125, 24)
        Me.OpenButton.TabIndex = 15
        Me.OpenButton.Text = "Movimenta ordine"
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject("TabImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, "")
        Me.TabImages.Images.SetKeyName(1, "")
        Me.TabImages.Images.SetKeyName(2, "")
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl.Controls.Add(Me.SummaryPage)
        Me.TabControl.Controls.Add(Me.DetailPage)
        Me.TabControl.Controls.Add(Me.HistoryPage)
        Me.TabControl.ImageList = Me.TabImages
        Me.TabControl.Location = New System.Drawing.Point(12, 209)
        Me.TabControl.Name = "Tab"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(743, 190)
        Me.TabControl.TabIndex = 3
        '
        'SummaryPage
        '
        Me.SummaryPage.Controls.Add(Me.SearchGroup)
        Me.SummaryPage.ImageIndex = 0
        Me.SummaryPage.Location = New System.Drawing.Point(4, 26)
        Me.SummaryPage.Name = "TabPage1"
        Me.SummaryPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SummaryPage.Size = New System.Drawing.Size(735, 160)
        Me.SummaryPage.TabIndex = 0
        Me.SummaryPage.Text = "Ordine pasto"
        Me.SummaryPage.UseVisualStyleBackColor = True
        '
        'DetailPage
        '
        Me.DetailPage.Controls.Add(Me.SummaryList)
        Me.DetailPage.ImageIndex = 1
        Me.DetailPage.Location = New System.Drawing.Point(4, 26)
        Me.DetailPage.Name = "TabPage2"
        Me.DetailPage.Padding = New System.Windows.Forms.Padding(3)
        Me.DetailPage.Size = New System.Drawing.Size(735, 160)
        Me.DetailPage.TabIndex = 1
        Me.DetailPage.Text = "Accessori"
        Me.DetailPage.UseVisualStyleBackColor = True
        '
        'SummaryList
        '
        Me.SummaryList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.DestinationColumnNames
        Me.SummaryList.FullRowSelect = True
        Me.SummaryList.GridLines = True
        Me.SummaryList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.SummaryList.HideSelection = False
        Me.SummaryList.Location = New System.Drawing.Point(6, 6)
        Me.SummaryList.MultiSelect = False
        Me.SummaryList.Name = "ListView1"
        Me.SummaryList.Size = New System.Drawing.Size(723, 148)
        Me.SummaryList.TabIndex = 3
        Me.SummaryList.UseCompatibleStateImageBehavior = False
        Me.SummaryList.View = System.Windows.Forms.View.Details
        '
        'HistoryPage
        '
        Me.HistoryPage.Controls.Add(Me.HistoryList)
        Me.HistoryPage.ImageIndex = 2
        Me.HistoryPage.Location = New System.Drawing.Point(4, 26)
        Me.HistoryPage.Name = "TabPage3"
        Me.HistoryPage.Size = New System.Drawing.Size(735, 160)
        Me.HistoryPage.TabIndex = 2
        Me.HistoryPage.Text = "Movimenta ordine"
        Me.HistoryPage.UseVisualStyleBackColor = True
        '
        'HistoryList
        '
        Me.HistoryList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.DestinationColumnNames
        Me.HistoryList.FullRowSelect = True
        Me.HistoryList.GridLines = True
        Me.HistoryList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HistoryList.HideSelection = False
        Me.HistoryList.Location = New System.Drawing.Point(6, 6)
        Me.HistoryList.MultiSelect = False
        Me.HistoryList.Name = "ListView2"
        Me.HistoryList.Size = New System.Drawing.Size(723, 148)
        Me.HistoryList.TabIndex = 2
        Me.HistoryList.UseCompatibleStateImageBehavior = False
        Me.HistoryList.View = System.Windows.Forms.View.Details
        '
        'DocumentSearchForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 550)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.PrintButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm406"
        Me.Text = "406 - Ordine pasto noleggio-veicolo"
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GridPanel, 0)
        Me.Controls.SetChildIndex(Me.MainPanel, 0)
        Me.Controls.SetChildIndex(Me.PrintButton, 0)
        Me.Controls.SetChildIndex(Me.OpenButton, 0)
        Me.MainPanel.ResumeLayout(False)
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.SummaryPage.ResumeLayout(False)
        Me.DetailPage.ResumeLayout(False)
        Me.HistoryPage.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MasterCtrl As Dalsano.MasterControl
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents SearchGroup As System.Windows.Forms.GroupBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DateBox As Digital.Controls.DateBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Private WithEvents TextBox1 As Digital.Controls.TextBoxEx
    Private WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents EndTimeLabel As System.Windows.Forms.Label
    Private WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents RemarkLabel As System.Windows.Forms.Label
    Friend WithEvents TimeBox1 As Digital.Controls.TimeBox
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Friend WithEvents StartTimeBox As Digital.Controls.TimeBox
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents OpenButton As System.Windows.Forms.Button
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents SummaryPage As System.Windows.Forms.TabPage
    Friend WithEvents DetailPage As System.Windows.Forms.TabPage
    Friend WithEvents SummaryList As Digital.Controls.ListViewEx
    Friend WithEvents HistoryPage As System.Windows.Forms.TabPage
    Friend WithEvents HistoryList As Digital.Controls.ListViewEx
End Class
