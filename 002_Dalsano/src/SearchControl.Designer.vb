<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents Splitter As System.Windows.Forms.SplitContainer
    Friend WithEvents SearchTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents StatusBox As System.Windows.Forms.ComboBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TreeSearch As System.Windows.Forms.TreeView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List As Digital.Controls.ListViewEx

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Splitter = New System.Windows.Forms.SplitContainer
        Me.SearchTab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.StatusBox = New System.Windows.Forms.ComboBox
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.TreeSearch = New System.Windows.Forms.TreeView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.List = New Digital.Controls.ListViewEx
        Me.Splitter.Panel1.SuspendLayout()
        Me.Splitter.Panel2.SuspendLayout()
        Me.Splitter.SuspendLayout()
        Me.SearchTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Splitter
        '
        Me.Splitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Splitter.Location = New System.Drawing.Point(0, 0)
        Me.Splitter.Name = "Splitter"
        '
        'Splitter.Panel1
        '
        Me.Splitter.Panel1.Controls.Add(Me.SearchTab)
        '
        'Splitter.Panel2
        '
        Me.Splitter.Panel2.Controls.Add(Me.List)
        Me.Splitter.Size = New System.Drawing.Size(825, 459)
        Me.Splitter.SplitterDistance = 250
        Me.Splitter.TabIndex = 0
        '
        'SearchTab
        '
        Me.SearchTab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.SearchTab.Controls.Add(Me.TabPage1)
        Me.SearchTab.Controls.Add(Me.TabPage2)
        Me.SearchTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchTab.Location = New System.Drawing.Point(0, 0)
        Me.SearchTab.Name = "SearchTab"
        Me.SearchTab.SelectedIndex = 0
        Me.SearchTab.Size = New System.Drawing.Size(250, 459)
        Me.SearchTab.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.StatusBox)
        Me.TabPage1.Controls.Add(Me.StatusLabel)
        Me.TabPage1.Controls.Add(Me.TreeSearch)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(242, 430)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = "S"
        Me.TabPage1.Text = "Beni Ambiti"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'StatusBox
        '
        Me.StatusBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusBox.FormattingEnabled = True
        Me.StatusBox.Location = New System.Drawing.Point(92, 6)
        Me.StatusBox.Name = "StatusBox"
        Me.StatusBox.Size = New System.Drawing.Size(144, 21)
        Me.StatusBox.TabIndex = 3
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(6, 9)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(80, 13)
        Me.StatusLabel.TabIndex = 2
        Me.StatusLabel.Text = "Visualizza lista:"
        '
        'TreeSearch
        '
        Me.TreeSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeSearch.Location = New System.Drawing.Point(3, 33)
        Me.TreeSearch.Name = "TreeSearch"
        Me.TreeSearch.ShowNodeToolTips = True
        Me.TreeSearch.Size = New System.Drawing.Size(236, 395)
        Me.TreeSearch.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(242, 430)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Tag = "E"
        Me.TabPage2.Text = "Intestazione"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(10, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(213, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "* inserire gli apostrofi se ci sono"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(210, 20)
        Me.TextBox1.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 20)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Ricerca per:"
        '
        'List
        '
        Me.List.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.LowerCase1Word
        Me.List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List.FullRowSelect = True
        Me.List.GridLines = True
        Me.List.Location = New System.Drawing.Point(0, 0)
        Me.List.Name = "List"
        Me.List.Size = New System.Drawing.Size(571, 459)
        Me.List.TabIndex = 27
        Me.List.UseCompatibleStateImageBehavior = False
        Me.List.View = System.Windows.Forms.View.Details
        '
        'SearchControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Splitter)
        Me.Name = "SearchControl"
        Me.Size = New System.Drawing.Size(825, 459)
        Me.Splitter.Panel1.ResumeLayout(False)
        Me.Splitter.Panel2.ResumeLayout(False)
        Me.Splitter.ResumeLayout(False)
        Me.SearchTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
