<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordBrowserForm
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
        Me.components = New System.ComponentModel.Container
        Me.Map = New MapLayerPanel
        Me.Splitter = New System.Windows.Forms.SplitContainer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.OptionPanel = New System.Windows.Forms.Panel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GotoButton = New System.Windows.Forms.Button
        Me.ForwardButton = New System.Windows.Forms.Button
        Me.CurrentLabel = New System.Windows.Forms.Label
        Me.TotalLabel = New System.Windows.Forms.Label
        Me.Player = New VideoPlayer
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.MapLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CodeLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExportButton = New System.Windows.Forms.Button
        Me.OptionButton = New System.Windows.Forms.Button
        Me.UpdatePanel = New System.Windows.Forms.Panel
        Me.HidePanelButton = New System.Windows.Forms.Button
        Me.DateBox2 = New Digital.Controls.DateBox
        Me.DateBox1 = New Digital.Controls.DateBox
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PasteButton = New System.Windows.Forms.Button
        Me.Splitter.Panel1.SuspendLayout()
        Me.Splitter.Panel2.SuspendLayout()
        Me.Splitter.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.OptionPanel.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UpdatePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Programmazione Spedizioni"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 1
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 4
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 3
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 2
        '
        'Map
        '
        Me.Map.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Map.SetEditBarVisible(False)
        Me.Map.Location = New System.Drawing.Point(0, 0)
        Me.Map.Name = "Map"
        Me.Map.Size = New System.Drawing.Size(374, 237)
        Me.Map.TabIndex = 0
        Me.Map.SetZoom(-1)
        '
        'Splitter
        '
        Me.Splitter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Splitter.Location = New System.Drawing.Point(0, 20)
        Me.Splitter.Name = "Splitter"
        Me.Splitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Splitter.Panel1
        '
        Me.Splitter.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'Splitter.Panel2
        '
        Me.Splitter.Panel2.Controls.Add(Me.Label8)
        Me.Splitter.Panel2.Controls.Add(Me.Grid)
        Me.Splitter.Panel2.Controls.Add(Me.Label5)
        Me.Splitter.Panel2.Controls.Add(Me.TextBox4)
        Me.Splitter.Panel2.Controls.Add(Me.TextBox3)
        Me.Splitter.Panel2.Controls.Add(Me.TextBox2)
        Me.Splitter.Panel2.Controls.Add(Me.MapLabel)
        Me.Splitter.Panel2.Controls.Add(Me.Label2)
        Me.Splitter.Panel2.Controls.Add(Me.TextBox1)
        Me.Splitter.Panel2.Controls.Add(Me.Label4)
        Me.Splitter.Panel2.Controls.Add(Me.Label3)
        Me.Splitter.Panel2.Controls.Add(Me.CodeLabel)
        Me.Splitter.Panel2.Controls.Add(Me.Label1)
        Me.Splitter.Size = New System.Drawing.Size(760, 392)
        Me.Splitter.SplitterDistance = 237
        Me.Splitter.SplitterWidth = 6
        Me.Splitter.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.OptionPanel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Map)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GotoButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ForwardButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CurrentLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TotalLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Player)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BrowseButton)
        Me.SplitContainer1.Size = New System.Drawing.Size(760, 237)
        Me.SplitContainer1.SplitterDistance = 374
        Me.SplitContainer1.TabIndex = 1
        '
        'OptionPanel
        '
        Me.OptionPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OptionPanel.Controls.Add(Me.CheckBox3)
        Me.OptionPanel.Controls.Add(Me.CheckBox2)
        Me.OptionPanel.Controls.Add(Me.CheckBox1)
        Me.OptionPanel.Controls.Add(Me.Label6)
        Me.OptionPanel.Location = New System.Drawing.Point(15, 10)
        Me.OptionPanel.Name = "OptionPanel"
        Me.OptionPanel.Size = New System.Drawing.Size(350, 120)
        Me.OptionPanel.TabIndex = 1
        Me.OptionPanel.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(18, 85)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(196, 17)
        Me.CheckBox3.TabIndex = 13
        Me.CheckBox3.Text = "Completamento Automatico Equipaggi"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(18, 62)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(213, 17)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Text = "Completamento Automatico Trasportatori"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(18, 39)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(242, 17)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Completamento Automatico Rubrica Cittadini"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(15, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = "Plain"
        Me.Label6.Text = "Options"
        '
        'GotoButton
        '
        Me.GotoButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GotoButton.Image = CType(ImageResources.GetImage05, System.Drawing.Image)
        Me.GotoButton.Location = New System.Drawing.Point(86, 209)
        Me.GotoButton.Name = "GotoButton"
        Me.GotoButton.Size = New System.Drawing.Size(36, 25)
        Me.GotoButton.TabIndex = 3
        Me.ToolTips.SetToolTip(Me.GotoButton, "Posizione nel Video")
        Me.GotoButton.UseVisualStyleBackColor = True
        '
        'ForwardButton
        '
        Me.ForwardButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ForwardButton.Image = CType(ImageResources.GetImage17, System.Drawing.Image)
        Me.ForwardButton.Location = New System.Drawing.Point(44, 209)
        Me.ForwardButton.Name = "ForwardButton"
        Me.ForwardButton.Size = New System.Drawing.Size(36, 25)
        Me.ForwardButton.TabIndex = 2
        Me.ToolTips.SetToolTip(Me.ForwardButton, "Salta 30 Secondi")
        Me.ForwardButton.UseVisualStyleBackColor = True
        '
        'CurrentLabel
        '
        Me.CurrentLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrentLabel.BackColor = System.Drawing.Color.White
        Me.CurrentLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentLabel.ForeColor = System.Drawing.Color.Red
        Me.CurrentLabel.Location = New System.Drawing.Point(196, 212)
        Me.CurrentLabel.Name = "CurrentLabel"
        Me.CurrentLabel.Size = New System.Drawing.Size(80, 20)
        Me.CurrentLabel.TabIndex = 4
        Me.CurrentLabel.Text = "0:00"
        Me.CurrentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTips.SetToolTip(Me.CurrentLabel, "Tempo attuale")
        '
        'TotalLabel
        '
        Me.TotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalLabel.BackColor = System.Drawing.Color.White
        Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalLabel.Location = New System.Drawing.Point(282, 211)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(80, 20)
        Me.TotalLabel.TabIndex = 5
        Me.TotalLabel.Text = "0:00"
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTips.SetToolTip(Me.TotalLabel, "Duranta del Video")
        '
        'Player
        '
        Me.Player.SeekTo(-1)
        Me.Player.Location = New System.Drawing.Point(3, 3)
        Me.Player.Name = "Player"
        Me.Player.Size = New System.Drawing.Size(359, 194)
        Me.Player.TabIndex = 0
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Image = CType(ImageResources.GetImage02, System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(3, 209)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(36, 25)
        Me.BrowseButton.TabIndex = 1
        Me.ToolTips.SetToolTip(Me.BrowseButton, "Seleziona Guida")
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(243, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Guida"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(405, 15)
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(348, 115)
        Me.Grid.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Tag = "Plain"
        Me.Label5.Text = "Data Fine Equipaggio:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(324, 110)
        Me.TextBox4.MaxLength = 10
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(75, 20)
        Me.TextBox4.TabIndex = 11
        Me.TextBox4.Tag = "Forzante"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(243, 110)
        Me.TextBox3.MaxLength = 10
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(75, 20)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Tag = "Forzante"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(110, 85)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(289, 20)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Tag = "Forzante"
        '
        'MapLabel
        '
        Me.MapLabel.BackColor = System.Drawing.Color.White
        Me.MapLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MapLabel.Location = New System.Drawing.Point(110, 36)
        Me.MapLabel.Name = "MapLabel"
        Me.MapLabel.Size = New System.Drawing.Size(289, 20)
        Me.MapLabel.TabIndex = 4
        Me.MapLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Guida"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(110, 59)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(289, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Tag = "Forzante"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Tag = "Plain"
        Me.Label4.Text = "Guida"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Tag = "Plain"
        Me.Label3.Text = "Trasport."
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.White
        Me.CodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodeLabel.Location = New System.Drawing.Point(110, 11)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(85, 20)
        Me.CodeLabel.TabIndex = 1
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice Veicolo"
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.Image = CType(ImageResources.GetImage14, System.Drawing.Image)
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(110, 433)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(85, 24)
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.Text = "Export"
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'OptionButton
        '
        Me.OptionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OptionButton.Image = CType(ImageResources.GetImage41, System.Drawing.Image)
        Me.OptionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OptionButton.Location = New System.Drawing.Point(201, 434)
        Me.OptionButton.Name = "OptionButton"
        Me.OptionButton.Size = New System.Drawing.Size(85, 24)
        Me.OptionButton.TabIndex = 6
        Me.OptionButton.Text = "Options"
        Me.OptionButton.UseVisualStyleBackColor = True
        '
        'UpdatePanel
        '
        Me.UpdatePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpdatePanel.Controls.Add(Me.HidePanelButton)
        Me.UpdatePanel.Controls.Add(Me.DateBox2)
        Me.UpdatePanel.Controls.Add(Me.DateBox1)
        Me.UpdatePanel.Controls.Add(Me.UpdateButton)
        Me.UpdatePanel.Controls.Add(Me.Label11)
        Me.UpdatePanel.Controls.Add(Me.Label7)
        Me.UpdatePanel.Controls.Add(Me.TextBox6)
        Me.UpdatePanel.Controls.Add(Me.TextBox5)
        Me.UpdatePanel.Controls.Add(Me.Label9)
        Me.UpdatePanel.Controls.Add(Me.Label10)
        Me.UpdatePanel.Location = New System.Drawing.Point(15, 170)
        Me.UpdatePanel.Name = "UpdatePanel"
        Me.UpdatePanel.Size = New System.Drawing.Size(350, 162)
        Me.UpdatePanel.TabIndex = 7
        Me.UpdatePanel.Visible = False
        '
        'HidePanelButton
        '
        Me.HidePanelButton.Image = CType(ImageResources.GetImage06, System.Drawing.Image)
        Me.HidePanelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HidePanelButton.Location = New System.Drawing.Point(240, 120)
        Me.HidePanelButton.Name = "HidePanelButton"
        Me.HidePanelButton.Size = New System.Drawing.Size(90, 24)
        Me.HidePanelButton.TabIndex = 17
        Me.HidePanelButton.Text = "Pannello >>"
        Me.HidePanelButton.UseVisualStyleBackColor = True
        '
        'DateBox2
        '
        Me.DateBox2.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox2.DateValue = String.Empty
        Me.DateBox2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox2.Location = New System.Drawing.Point(240, 89)
        Me.DateBox2.Name = "DateBox2"
        Me.DateBox2.NotNull = False
        Me.DateBox2.NumericValue = String.Empty
        Me.DateBox2.PrimaryKey = False
        Me.DateBox2.SearchKey = False
        Me.DateBox2.Size = New System.Drawing.Size(90, 20)
        Me.DateBox2.TabIndex = 15
        Me.DateBox2.Tag = "DATAINIZIO"
        Me.DateBox2.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'DateBox1
        '
        Me.DateBox1.CustomFormat = StringTable.Resolve(-1070173066)
        Me.DateBox1.DateValue = String.Empty
        Me.DateBox1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBox1.Location = New System.Drawing.Point(141, 89)
        Me.DateBox1.Name = "DateBox1"
        Me.DateBox1.NotNull = False
        Me.DateBox1.NumericValue = String.Empty
        Me.DateBox1.PrimaryKey = False
        Me.DateBox1.SearchKey = False
        Me.DateBox1.Size = New System.Drawing.Size(90, 20)
        Me.DateBox1.TabIndex = 14
        Me.DateBox1.Tag = "DATAINIZIO"
        Me.DateBox1.Value = New Date(2008, 4, 14, 0, 0, 0, 0)
        '
        'UpdateButton
        '
        Me.UpdateButton.Image = CType(ImageResources.GetImage39, System.Drawing.Image)
        Me.UpdateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UpdateButton.Location = New System.Drawing.Point(141, 120)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(90, 24)
        Me.UpdateButton.TabIndex = 16
        Me.UpdateButton.Text = "A"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(15, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Tag = "Plain"
        Me.Label11.Text = "Aggiornamento del Documento"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Tag = "Plain"
        Me.Label7.Text = "Data Fine Equipaggio:"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(86, 63)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(244, 20)
        Me.TextBox6.TabIndex = 12
        Me.TextBox6.Tag = "Forzante"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(86, 37)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(244, 20)
        Me.TextBox5.TabIndex = 10
        Me.TextBox5.Tag = "Forzante"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Tag = "Plain"
        Me.Label9.Text = "Guida"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Tag = "Plain"
        Me.Label10.Text = "Trasport."
        '
        'PasteButton
        '
        Me.PasteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PasteButton.Image = CType(ImageResources.GetImage16, System.Drawing.Image)
        Me.PasteButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PasteButton.Location = New System.Drawing.Point(293, 434)
        Me.PasteButton.Name = "PasteButton"
        Me.PasteButton.Size = New System.Drawing.Size(85, 24)
        Me.PasteButton.TabIndex = 8
        Me.PasteButton.Text = "Incolla"
        Me.PasteButton.UseVisualStyleBackColor = True
        '
        'RecordBrowserForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.PasteButton)
        Me.Controls.Add(Me.UpdatePanel)
        Me.Controls.Add(Me.Splitter)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.OptionButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Frm212"
        Me.Text = "Programmazione Spedizioni"
        Me.TipControl = Me.ToolTips
        Me.Controls.SetChildIndex(Me.OptionButton, 0)
        Me.Controls.SetChildIndex(Me.ExportButton, 0)
        Me.Controls.SetChildIndex(Me.Splitter, 0)
        Me.Controls.SetChildIndex(Me.UpdatePanel, 0)
        Me.Controls.SetChildIndex(Me.PasteButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Splitter.Panel1.ResumeLayout(False)
        Me.Splitter.Panel2.ResumeLayout(False)
        Me.Splitter.Panel2.PerformLayout()
        Me.Splitter.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.OptionPanel.ResumeLayout(False)
        Me.OptionPanel.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UpdatePanel.ResumeLayout(False)
        Me.UpdatePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Map As MapLayerPanel
    Friend WithEvents Splitter As System.Windows.Forms.SplitContainer
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MapLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Player As VideoPlayer
    Friend WithEvents CurrentLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents ForwardButton As System.Windows.Forms.Button
    Friend WithEvents GotoButton As System.Windows.Forms.Button
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents OptionPanel As System.Windows.Forms.Panel
    Friend WithEvents OptionButton As System.Windows.Forms.Button
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UpdatePanel As System.Windows.Forms.Panel
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents HidePanelButton As System.Windows.Forms.Button
    Friend WithEvents PasteButton As System.Windows.Forms.Button
End Class
