<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendarForm
    Inherits Digital.Forms.FrmGraphics

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalendarForm))
        Me.Calendar = New System.Windows.Forms.MonthCalendar
        Me.DescriptionLabel1 = New System.Windows.Forms.Label
        Me.DescriptionLabel2 = New System.Windows.Forms.Label
        Me.DescriptionLabel3 = New System.Windows.Forms.Label
        Me.DescriptionLabel4 = New System.Windows.Forms.Label
        Me.EntriesList = New Digital.Controls.ListViewEx
        Me.EntryGroupBox = New System.Windows.Forms.GroupBox
        Me.ImageGroupBox = New System.Windows.Forms.GroupBox
        Me.ImageButton7 = New System.Windows.Forms.Button
        Me.ImageButton6 = New System.Windows.Forms.Button
        Me.ImageButton5 = New System.Windows.Forms.Button
        Me.ImageButton4 = New System.Windows.Forms.Button
        Me.ImageButton3 = New System.Windows.Forms.Button
        Me.ImageButton2 = New System.Windows.Forms.Button
        Me.ImageButton1 = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.NewButton = New System.Windows.Forms.Button
        Me.EntryTabs = New System.Windows.Forms.TabControl
        Me.ListTabPage = New System.Windows.Forms.TabPage
        Me.CodeTabPage = New System.Windows.Forms.TabPage
        Me.SecondEntriesList = New Digital.Controls.ListViewEx
        Me.CalendarLayout = New System.Windows.Forms.TableLayoutPanel
        Me.CalendarGroupBox = New System.Windows.Forms.GroupBox
        Me.TabsGroupBox = New System.Windows.Forms.GroupBox
        Me.EntryGroupBox.SuspendLayout()
        Me.ImageGroupBox.SuspendLayout()
        Me.EntryTabs.SuspendLayout()
        Me.ListTabPage.SuspendLayout()
        Me.CodeTabPage.SuspendLayout()
        Me.CalendarLayout.SuspendLayout()
        Me.CalendarGroupBox.SuspendLayout()
        Me.TabsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.Size = New System.Drawing.Size(791, 15)
        Me.GraphicLabel1.Text = "Dalsano - 2011"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.Location = New System.Drawing.Point(0, 474)
        Me.GraphicLabel2.Size = New System.Drawing.Size(791, 15)
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(696, 493)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(606, 493)
        '
        'GuideButton
        '
        Me.GuideButton.Location = New System.Drawing.Point(10, 493)
        '
        'Calendar
        '
        Me.Calendar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendar.Location = New System.Drawing.Point(9, 28)
        Me.Calendar.Name = "Calendar"
        Me.Calendar.TabIndex = 2
        '
        'DescriptionLabel1
        '
        Me.DescriptionLabel1.AutoSize = True
        Me.DescriptionLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel1.Location = New System.Drawing.Point(15, 22)
        Me.DescriptionLabel1.Name = "DescriptionLabel1"
        Me.DescriptionLabel1.Size = New System.Drawing.Size(50, 17)
        Me.DescriptionLabel1.TabIndex = 6
        Me.DescriptionLabel1.Text = "Cliente:"
        '
        'DescriptionLabel2
        '
        Me.DescriptionLabel2.AutoSize = True
        Me.DescriptionLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel2.Location = New System.Drawing.Point(15, 47)
        Me.DescriptionLabel2.Name = "DescriptionLabel2"
        Me.DescriptionLabel2.Size = New System.Drawing.Size(56, 17)
        Me.DescriptionLabel2.TabIndex = 7
        Me.DescriptionLabel2.Text = "Luogo:"
        '
        'DescriptionLabel3
        '
        Me.DescriptionLabel3.AutoSize = True
        Me.DescriptionLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel3.Location = New System.Drawing.Point(341, 22)
        Me.DescriptionLabel3.Name = "DescriptionLabel3"
        Me.DescriptionLabel3.Size = New System.Drawing.Size(60, 17)
        Me.DescriptionLabel3.TabIndex = 8
        Me.DescriptionLabel3.Text = "Codice:"
        '
        'DescriptionLabel4
        '
        Me.DescriptionLabel4.AutoSize = True
        Me.DescriptionLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel4.Location = New System.Drawing.Point(341, 47)
        Me.DescriptionLabel4.Name = "DescriptionLabel4"
        Me.DescriptionLabel4.Size = New System.Drawing.Size(104, 17)
        Me.DescriptionLabel4.TabIndex = 12
        Me.DescriptionLabel4.Text = "Stato d'Avanzam."
        '
        'EntriesList
        '
        Me.EntriesList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EntriesList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Empty
        Me.EntriesList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EntriesList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntriesList.FullRowSelect = True
        Me.EntriesList.GridLines = True
        Me.EntriesList.Location = New System.Drawing.Point(0, 0)
        Me.EntriesList.MultiSelect = False
        Me.EntriesList.Name = "EntriesList"
        Me.EntriesList.Size = New System.Drawing.Size(554, 136)
        Me.EntriesList.TabIndex = 13
        Me.EntriesList.UseCompatibleStateImageBehavior = False
        Me.EntriesList.View = System.Windows.Forms.View.Details
        '
        'EntryGroupBox
        '
        Me.EntryGroupBox.Controls.Add(Me.DescriptionLabel1)
        Me.EntryGroupBox.Controls.Add(Me.DescriptionLabel2)
        Me.EntryGroupBox.Controls.Add(Me.DescriptionLabel3)
        Me.EntryGroupBox.Controls.Add(Me.DescriptionLabel4)
        Me.EntryGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryGroupBox.Location = New System.Drawing.Point(10, 20)
        Me.EntryGroupBox.Name = "EntryGroupBox"
        Me.EntryGroupBox.Size = New System.Drawing.Size(771, 75)
        Me.EntryGroupBox.TabIndex = 15
        Me.EntryGroupBox.TabStop = False
        Me.EntryGroupBox.Text = "Commessa"
        '
        'ImageGroupBox
        '
        Me.ImageGroupBox.Controls.Add(Me.ImageButton7)
        Me.ImageGroupBox.Controls.Add(Me.ImageButton6)
        Me.ImageGroupBox.Controls.Add(Me.ImageButton5)
        Me.ImageGroupBox.Controls.Add(Me.ImageButton4)
        Me.ImageGroupBox.Controls.Add(Me.ImageButton3)
        Me.ImageGroupBox.Controls.Add(Me.ImageButton2)
        Me.ImageGroupBox.Controls.Add(Me.ImageButton1)
        Me.ImageGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImageGroupBox.Location = New System.Drawing.Point(10, 100)
        Me.ImageGroupBox.Name = "ImageGroupBox"
        Me.ImageGroupBox.Size = New System.Drawing.Size(771, 137)
        Me.ImageGroupBox.TabIndex = 16
        Me.ImageGroupBox.TabStop = False
        Me.ImageGroupBox.Text = "Funzioni"
        '
        'ImageButton7
        '
        Me.ImageButton7.AutoSize = True
        Me.ImageButton7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton7.FlatAppearance.BorderSize = 0
        Me.ImageButton7.Image = CType(resources.GetObject("ImageButton7.Image"), System.Drawing.Image)
        Me.ImageButton7.Location = New System.Drawing.Point(658, 22)
        Me.ImageButton7.Name = "ImageButton7"
        Me.ImageButton7.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton7.TabIndex = 6
        Me.ImageButton7.Tag = "frmMaterialiAnagraphic"
        Me.ToolTip.SetToolTip(Me.ImageButton7, "Inserisce un nuovo Materiale")
        Me.ImageButton7.UseVisualStyleBackColor = True
        '
        'ImageButton6
        '
        Me.ImageButton6.AutoSize = True
        Me.ImageButton6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton6.FlatAppearance.BorderSize = 0
        Me.ImageButton6.Image = CType(resources.GetObject("ImageButton6.Image"), System.Drawing.Image)
        Me.ImageButton6.Location = New System.Drawing.Point(550, 22)
        Me.ImageButton6.Name = "ImageButton6"
        Me.ImageButton6.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton6.TabIndex = 5
        Me.ImageButton6.Tag = "frmOrdine"
        Me.ToolTip.SetToolTip(Me.ImageButton6, "Inserisce un nuovo Ordine")
        Me.ImageButton6.UseVisualStyleBackColor = True
        '
        'ImageButton5
        '
        Me.ImageButton5.AutoSize = True
        Me.ImageButton5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton5.FlatAppearance.BorderSize = 0
        Me.ImageButton5.Image = CType(resources.GetObject("ImageButton5.Image"), System.Drawing.Image)
        Me.ImageButton5.Location = New System.Drawing.Point(442, 22)
        Me.ImageButton5.Name = "ImageButton5"
        Me.ImageButton5.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton5.TabIndex = 4
        Me.ImageButton5.Tag = "frmBolle"
        Me.ToolTip.SetToolTip(Me.ImageButton5, "Inserisce una nuova Bolla")
        Me.ImageButton5.UseVisualStyleBackColor = True
        '
        'ImageButton4
        '
        Me.ImageButton4.AutoSize = True
        Me.ImageButton4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton4.FlatAppearance.BorderSize = 0
        Me.ImageButton4.Image = CType(resources.GetObject("ImageButton4.Image"), System.Drawing.Image)
        Me.ImageButton4.Location = New System.Drawing.Point(334, 22)
        Me.ImageButton4.Name = "ImageButton4"
        Me.ImageButton4.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton4.TabIndex = 3
        Me.ImageButton4.Tag = "frmSituazioneCommessa"
        Me.ToolTip.SetToolTip(Me.ImageButton4, "Inserisce una situazione di Commessa")
        Me.ImageButton4.UseVisualStyleBackColor = True
        '
        'ImageButton3
        '
        Me.ImageButton3.AutoSize = True
        Me.ImageButton3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton3.FlatAppearance.BorderSize = 0
        Me.ImageButton3.Image = CType(resources.GetObject("ImageButton3.Image"), System.Drawing.Image)
        Me.ImageButton3.Location = New System.Drawing.Point(226, 22)
        Me.ImageButton3.Name = "ImageButton3"
        Me.ImageButton3.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton3.TabIndex = 2
        Me.ImageButton3.Tag = "frmContatori"
        Me.ToolTip.SetToolTip(Me.ImageButton3, "Inserisce un nuovo rapporto di Lavoro")
        Me.ImageButton3.UseVisualStyleBackColor = True
        '
        'ImageButton2
        '
        Me.ImageButton2.AutoSize = True
        Me.ImageButton2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton2.FlatAppearance.BorderSize = 0
        Me.ImageButton2.Image = CType(resources.GetObject("ImageButton2.Image"), System.Drawing.Image)
        Me.ImageButton2.Location = New System.Drawing.Point(118, 22)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton2.TabIndex = 1
        Me.ImageButton2.Tag = "frmOperatio"
        Me.ToolTip.SetToolTip(Me.ImageButton2, "Inserisce una nuova Attività di Lavoro")
        Me.ImageButton2.UseVisualStyleBackColor = True
        '
        'ImageButton1
        '
        Me.ImageButton1.AutoSize = True
        Me.ImageButton1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ImageButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageButton1.FlatAppearance.BorderSize = 0
        Me.ImageButton1.Image = CType(resources.GetObject("ImageButton1.Image"), System.Drawing.Image)
        Me.ImageButton1.Location = New System.Drawing.Point(10, 22)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.Size = New System.Drawing.Size(102, 102)
        Me.ImageButton1.TabIndex = 0
        Me.ImageButton1.Tag = "frmClienti"
        Me.ToolTip.SetToolTip(Me.ImageButton1, "Inserisce un nuovo Cliente")
        Me.ImageButton1.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = CType(ImageResources.GetImage06(), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(0, 36)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(35, 30)
        Me.DeleteButton.TabIndex = 16
        Me.ToolTip.SetToolTip(Me.DeleteButton, "Precedente")
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'NewButton
        '
        Me.NewButton.Image = CType(ImageResources.GetImage14(), System.Drawing.Image)
        Me.NewButton.Location = New System.Drawing.Point(0, 0)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(35, 30)
        Me.NewButton.TabIndex = 15
        Me.ToolTip.SetToolTip(Me.NewButton, "Successivo")
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'EntryTabs
        '
        Me.EntryTabs.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.EntryTabs.Controls.Add(Me.ListTabPage)
        Me.EntryTabs.Controls.Add(Me.CodeTabPage)
        Me.EntryTabs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryTabs.Location = New System.Drawing.Point(6, 19)
        Me.EntryTabs.Name = "EntryTabs"
        Me.EntryTabs.SelectedIndex = 0
        Me.EntryTabs.Size = New System.Drawing.Size(563, 183)
        Me.EntryTabs.TabIndex = 17
        '
        'ListTabPage
        '
        Me.ListTabPage.Controls.Add(Me.EntriesList)
        Me.ListTabPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListTabPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ListTabPage.Location = New System.Drawing.Point(4, 28)
        Me.ListTabPage.Name = "ListTabPage"
        Me.ListTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ListTabPage.Size = New System.Drawing.Size(555, 151)
        Me.ListTabPage.TabIndex = 0
        Me.ListTabPage.Text = "Operazioni"
        Me.ListTabPage.UseVisualStyleBackColor = True
        '
        'CodeTabPage
        '
        Me.CodeTabPage.Controls.Add(Me.DeleteButton)
        Me.CodeTabPage.Controls.Add(Me.NewButton)
        Me.CodeTabPage.Controls.Add(Me.SecondEntriesList)
        Me.CodeTabPage.Location = New System.Drawing.Point(4, 28)
        Me.CodeTabPage.Name = "CodeTabPage"
        Me.CodeTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CodeTabPage.Size = New System.Drawing.Size(555, 151)
        Me.CodeTabPage.TabIndex = 1
        Me.CodeTabPage.Text = "Interventi"
        Me.CodeTabPage.UseVisualStyleBackColor = True
        '
        'SecondEntriesList
        '
        Me.SecondEntriesList.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.None
        Me.SecondEntriesList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SecondEntriesList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondEntriesList.FullRowSelect = True
        Me.SecondEntriesList.Location = New System.Drawing.Point(41, 0)
        Me.SecondEntriesList.MultiSelect = False
        Me.SecondEntriesList.Name = "SecondEntriesList"
        Me.SecondEntriesList.Size = New System.Drawing.Size(513, 136)
        Me.SecondEntriesList.TabIndex = 14
        Me.SecondEntriesList.UseCompatibleStateImageBehavior = False
        Me.SecondEntriesList.View = System.Windows.Forms.View.Details
        '
        'CalendarLayout
        '
        Me.CalendarLayout.AutoSize = True
        Me.CalendarLayout.ColumnCount = 2
        Me.CalendarLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.03259!))
        Me.CalendarLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.96741!))
        Me.CalendarLayout.Controls.Add(Me.CalendarGroupBox, 0, 0)
        Me.CalendarLayout.Controls.Add(Me.TabsGroupBox, 1, 0)
        Me.CalendarLayout.Location = New System.Drawing.Point(8, 243)
        Me.CalendarLayout.Name = "CalendarLayout"
        Me.CalendarLayout.RowCount = 1
        Me.CalendarLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.CalendarLayout.Size = New System.Drawing.Size(780, 228)
        Me.CalendarLayout.TabIndex = 19
        '
        'CalendarGroupBox
        '
        Me.CalendarGroupBox.AutoSize = True
        Me.CalendarGroupBox.Controls.Add(Me.Calendar)
        Me.CalendarGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalendarGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.CalendarGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.CalendarGroupBox.Name = "CalendarGroupBox"
        Me.CalendarGroupBox.Size = New System.Drawing.Size(185, 210)
        Me.CalendarGroupBox.TabIndex = 18
        Me.CalendarGroupBox.TabStop = False
        Me.CalendarGroupBox.Text = "Calendario"
        '
        'TabsGroupBox
        '
        Me.TabsGroupBox.Controls.Add(Me.EntryTabs)
        Me.TabsGroupBox.Location = New System.Drawing.Point(198, 3)
        Me.TabsGroupBox.Name = "TabsGroupBox"
        Me.TabsGroupBox.Size = New System.Drawing.Size(575, 210)
        Me.TabsGroupBox.TabIndex = 19
        Me.TabsGroupBox.TabStop = False
        '
        'CalendarForm
        '
        Me.ClientSize = New System.Drawing.Size(791, 520)
        Me.Controls.Add(Me.CalendarLayout)
        Me.Controls.Add(Me.ImageGroupBox)
        Me.Controls.Add(Me.EntryGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CalendarForm"
        Me.Text = "Desktop"
        Me.TipControl = Me.ToolTip
        Me.Controls.SetChildIndex(Me.EntryGroupBox, 0)
        Me.Controls.SetChildIndex(Me.ImageGroupBox, 0)
        Me.Controls.SetChildIndex(Me.CalendarLayout, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.EntryGroupBox.ResumeLayout(False)
        Me.EntryGroupBox.PerformLayout()
        Me.ImageGroupBox.ResumeLayout(False)
        Me.ImageGroupBox.PerformLayout()
        Me.EntryTabs.ResumeLayout(False)
        Me.ListTabPage.ResumeLayout(False)
        Me.CodeTabPage.ResumeLayout(False)
        Me.CalendarLayout.ResumeLayout(False)
        Me.CalendarLayout.PerformLayout()
        Me.CalendarGroupBox.ResumeLayout(False)
        Me.TabsGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Calendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents DescriptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel4 As System.Windows.Forms.Label
    Friend WithEvents EntriesList As Digital.Controls.ListViewEx
    Friend WithEvents EntryGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ImageGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ImageButton1 As System.Windows.Forms.Button
    Friend WithEvents ImageButton2 As System.Windows.Forms.Button
    Friend WithEvents ImageButton3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ImageButton7 As System.Windows.Forms.Button
    Friend WithEvents ImageButton6 As System.Windows.Forms.Button
    Friend WithEvents ImageButton5 As System.Windows.Forms.Button
    Friend WithEvents ImageButton4 As System.Windows.Forms.Button
    Friend WithEvents EntryTabs As System.Windows.Forms.TabControl
    Friend WithEvents ListTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CodeTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SecondEntriesList As Digital.Controls.ListViewEx
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents CalendarLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CalendarGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TabsGroupBox As System.Windows.Forms.GroupBox

End Class
