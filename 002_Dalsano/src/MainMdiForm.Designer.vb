<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMdiForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMdiForm))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainToolbar = New System.Windows.Forms.ToolStrip()
        Me.HidePanelButton = New System.Windows.Forms.ToolStripButton()
        Me.ShowPanelButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoButton = New System.Windows.Forms.ToolStripButton()
        Me.HtmlHelpButton = New System.Windows.Forms.ToolStripButton()
        Me.PurchaseButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.HideButton = New System.Windows.Forms.Button()
        Me.HelpBrowser = New System.Windows.Forms.WebBrowser()
        Me.RightSplitter = New System.Windows.Forms.Splitter()
        Me.OutlookPanel = New Digital.CompoundControls.OutlookBox()
        Me.MainSplitter = New System.Windows.Forms.Splitter()
        Me.MDITab = New System.Windows.Forms.TabControl()
        Me.MainMenu.SuspendLayout()
        Me.MainToolbar.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.RightPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(881, 24)
        Me.MainMenu.TabIndex = 5
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(35, 20)
        Me.FileMenu.Text = "File"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = CType(ImageResources.GetImage06(), System.Drawing.Image)
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.ExitMenuItem.Text = "Esci"
        '
        'MainToolbar
        '
        Me.MainToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HidePanelButton, Me.ShowPanelButton, Me.ToolStripSeparator3, Me.InfoButton, Me.HtmlHelpButton, Me.PurchaseButton})
        Me.MainToolbar.Location = New System.Drawing.Point(0, 24)
        Me.MainToolbar.Name = "MainToolbar"
        Me.MainToolbar.Size = New System.Drawing.Size(881, 25)
        Me.MainToolbar.TabIndex = 6
        Me.MainToolbar.Text = StringTable.Resolve(-1070324998)
        '
        'HidePanelButton
        '
        Me.HidePanelButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HidePanelButton.Image = CType(resources.GetObject("HidePanelButton.Image"), System.Drawing.Image)
        Me.HidePanelButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HidePanelButton.Name = "HidePanelButton"
        Me.HidePanelButton.Size = New System.Drawing.Size(23, 22)
        Me.HidePanelButton.Tag = ""
        Me.HidePanelButton.Text = "Hide Left Panel"
        '
        'ShowPanelButton
        '
        Me.ShowPanelButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowPanelButton.Image = CType(resources.GetObject("ShowPanelButton.Image"), System.Drawing.Image)
        Me.ShowPanelButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowPanelButton.Name = "ShowPanelButton"
        Me.ShowPanelButton.Size = New System.Drawing.Size(23, 22)
        Me.ShowPanelButton.Text = "Show Left Panel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'InfoButton
        '
        Me.InfoButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.InfoButton.Image = CType(resources.GetObject("InfoButton.Image"), System.Drawing.Image)
        Me.InfoButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InfoButton.Name = "InfoButton"
        Me.InfoButton.Size = New System.Drawing.Size(23, 22)
        Me.InfoButton.Tag = "ApplicationForm"
        Me.InfoButton.Text = "Application Information"
        '
        'HtmlHelpButton
        '
        Me.HtmlHelpButton.Image = CType(ImageResources.GetImage24(), System.Drawing.Image)
        Me.HtmlHelpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HtmlHelpButton.Name = "HtmlHelpButton"
        Me.HtmlHelpButton.Size = New System.Drawing.Size(48, 22)
        Me.HtmlHelpButton.Text = "Help"
        '
        'PurchaseButton
        '
        Me.PurchaseButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PurchaseButton.Image = CType(ImageResources.GetImage42(), System.Drawing.Image)
        Me.PurchaseButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PurchaseButton.Name = "PurchaseButton"
        Me.PurchaseButton.Size = New System.Drawing.Size(23, 22)
        Me.PurchaseButton.Text = "Purchase"
        Me.PurchaseButton.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 590)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(881, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel.Text = "ToolStripLabel"
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("Images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        Me.Images.Images.SetKeyName(0, "Applications16")
        '
        'RightPanel
        '
        Me.RightPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RightPanel.Controls.Add(Me.HideButton)
        Me.RightPanel.Controls.Add(Me.HelpBrowser)
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightPanel.Location = New System.Drawing.Point(681, 73)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(200, 517)
        Me.RightPanel.TabIndex = 18
        '
        'HideButton
        '
        Me.HideButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HideButton.Image = CType(ImageResources.GetImage17(), System.Drawing.Image)
        Me.HideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HideButton.Location = New System.Drawing.Point(91, 486)
        Me.HideButton.Name = "HideButton"
        Me.HideButton.Size = New System.Drawing.Size(100, 22)
        Me.HideButton.TabIndex = 1
        Me.HideButton.Text = "Hide"
        Me.HideButton.UseVisualStyleBackColor = True
        '
        'HelpBrowser
        '
        Me.HelpBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpBrowser.Location = New System.Drawing.Point(0, 0)
        Me.HelpBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.HelpBrowser.Name = "HelpBrowser"
        Me.HelpBrowser.Size = New System.Drawing.Size(196, 478)
        Me.HelpBrowser.TabIndex = 0
        '
        'RightSplitter
        '
        Me.RightSplitter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RightSplitter.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightSplitter.Location = New System.Drawing.Point(678, 73)
        Me.RightSplitter.Name = "RightSplitter"
        Me.RightSplitter.Size = New System.Drawing.Size(3, 517)
        Me.RightSplitter.TabIndex = 19
        Me.RightSplitter.TabStop = False
        '
        'OutlookPanel
        '
        Me.OutlookPanel.ButtonFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.OutlookPanel.CodeField = "Code"
        Me.OutlookPanel.DescrField = "Description"
        Me.OutlookPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.OutlookPanel.IconField = "Icon"
        Me.OutlookPanel.LabelFont = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.OutlookPanel.LinkFont = New System.Drawing.Font("Verdana", 10.0!)
        Me.OutlookPanel.Location = New System.Drawing.Point(0, 73)
        Me.OutlookPanel.Name = "OutlookPanel"
        Me.OutlookPanel.Size = New System.Drawing.Size(224, 517)
        Me.OutlookPanel.TabIndex = 27
        Me.OutlookPanel.TypeField = "Type"
        '
        'MainSplitter
        '
        Me.MainSplitter.Location = New System.Drawing.Point(224, 73)
        Me.MainSplitter.Name = "MainSplitter"
        Me.MainSplitter.Size = New System.Drawing.Size(3, 517)
        Me.MainSplitter.TabIndex = 28
        Me.MainSplitter.TabStop = False
        '
        'MDITab
        '
        Me.MDITab.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.MDITab.Dock = System.Windows.Forms.DockStyle.Top
        Me.MDITab.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDITab.ItemSize = New System.Drawing.Size(0, 22)
        Me.MDITab.Location = New System.Drawing.Point(0, 49)
        Me.MDITab.Margin = New System.Windows.Forms.Padding(0)
        Me.MDITab.Name = "MDITab"
        Me.MDITab.SelectedIndex = 0
        Me.MDITab.Size = New System.Drawing.Size(881, 24)
        Me.MDITab.TabIndex = 13
        '
        'MainMdiForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(881, 612)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.OutlookPanel)
        Me.Controls.Add(Me.RightSplitter)
        Me.Controls.Add(Me.RightPanel)
        Me.Controls.Add(Me.MDITab)
        Me.Controls.Add(Me.MainToolbar)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MDIFrm"
        Me.Text = "ToolStripLabel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.MainToolbar.ResumeLayout(False)
        Me.MainToolbar.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.RightPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MainToolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents HidePanelButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowPanelButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents HideButton As System.Windows.Forms.Button
    Friend WithEvents HelpBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents RightSplitter As System.Windows.Forms.Splitter
    Friend WithEvents OutlookPanel As Digital.CompoundControls.OutlookBox
    Friend WithEvents MainSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MDITab As System.Windows.Forms.TabControl
    Friend WithEvents HtmlHelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PurchaseButton As System.Windows.Forms.ToolStripButton

End Class
