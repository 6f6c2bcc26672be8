<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataImportForm
    Inherits Digital.Forms.FrmGraphics

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.OptionPanel = New System.Windows.Forms.Panel
        Me.OptionBox3 = New System.Windows.Forms.CheckBox
        Me.OptionBox2 = New System.Windows.Forms.CheckBox
        Me.OptionBox1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LogBox = New System.Windows.Forms.ListBox
        Me.SaveLogButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.OptionsButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.OptionPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GraphicLabel1
        '
        Me.GraphicLabel1.TabIndex = 0
        Me.GraphicLabel1.Text = "Accurint Import (NorreTec County)"
        '
        'GraphicLabel2
        '
        Me.GraphicLabel2.TabIndex = 3
        Me.GraphicLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.TabIndex = 9
        '
        'OkButton
        '
        Me.OkButton.TabIndex = 8
        Me.OkButton.Text = "Import"
        '
        'GuideButton
        '
        Me.GuideButton.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(743, 53)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(20, 25)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Standard"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Location = New System.Drawing.Point(570, 25)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Text = "Events"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.Location = New System.Drawing.Point(460, 25)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Text = "Relationships"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Enabled = False
        Me.CheckBox4.Location = New System.Drawing.Point(350, 25)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "Properties"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Enabled = False
        Me.CheckBox3.Location = New System.Drawing.Point(240, 25)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Houses"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(130, 25)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Streets IDs"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.OptionPanel)
        Me.GroupBox2.Controls.Add(Me.LogBox)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 77)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(743, 324)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Log"
        '
        'OptionPanel
        '
        Me.OptionPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OptionPanel.Controls.Add(Me.OptionBox3)
        Me.OptionPanel.Controls.Add(Me.OptionBox2)
        Me.OptionPanel.Controls.Add(Me.OptionBox1)
        Me.OptionPanel.Controls.Add(Me.Label2)
        Me.OptionPanel.Location = New System.Drawing.Point(112, 40)
        Me.OptionPanel.Name = "OptionPanel"
        Me.OptionPanel.Size = New System.Drawing.Size(470, 124)
        Me.OptionPanel.TabIndex = 1
        '
        'OptionBox3
        '
        Me.OptionBox3.AutoSize = True
        Me.OptionBox3.Location = New System.Drawing.Point(18, 82)
        Me.OptionBox3.Name = "OptionBox3"
        Me.OptionBox3.Size = New System.Drawing.Size(433, 17)
        Me.OptionBox3.TabIndex = 3
        Me.OptionBox3.Text = "Llenar ListasMultiples con personas duplicadas solo una vez por alerta individual" & _
            ""
        Me.OptionBox3.UseVisualStyleBackColor = True
        '
        'OptionBox2
        '
        Me.OptionBox2.AutoSize = True
        Me.OptionBox2.Location = New System.Drawing.Point(18, 59)
        Me.OptionBox2.Name = "OptionBox2"
        Me.OptionBox2.Size = New System.Drawing.Size(375, 17)
        Me.OptionBox2.TabIndex = 2
        Me.OptionBox2.Text = "Llenar tabla HistorialComparaciones con todos los posibles resultados de la compa" & _
            "ración"
        Me.OptionBox2.UseVisualStyleBackColor = True
        '
        'OptionBox1
        '
        Me.OptionBox1.AutoSize = True
        Me.OptionBox1.Location = New System.Drawing.Point(18, 36)
        Me.OptionBox1.Name = "OptionBox1"
        Me.OptionBox1.Size = New System.Drawing.Size(306, 17)
        Me.OptionBox1.TabIndex = 1
        Me.OptionBox1.Text = "Llenar tabla Relaciones2 con personas no duplicadas (Lista Alertas)"
        Me.OptionBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.IndianRed
        Me.Label2.Location = New System.Drawing.Point(15, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Opciones"
        '
        'LogBox
        '
        Me.LogBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogBox.FormattingEnabled = True
        Me.LogBox.Location = New System.Drawing.Point(20, 19)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.Size = New System.Drawing.Size(706, 290)
        Me.LogBox.TabIndex = 0
        '
        'SaveLogButton
        '
        Me.SaveLogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveLogButton.Image = ImageResources.GetImage39()
        Me.SaveLogButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveLogButton.Location = New System.Drawing.Point(270, 434)
        Me.SaveLogButton.Name = "SaveLogButton"
        Me.SaveLogButton.Size = New System.Drawing.Size(140, 23)
        Me.SaveLogButton.TabIndex = 6
        Me.SaveLogButton.Text = "Guardar Log"
        Me.SaveLogButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.Image = ImageResources.GetImage12()
        Me.DeleteButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteButton.Location = New System.Drawing.Point(124, 434)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(140, 23)
        Me.DeleteButton.TabIndex = 5
        Me.DeleteButton.Text = "Sel. & Base"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'OptionsButton
        '
        Me.OptionsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OptionsButton.Image = ImageResources.GetImage28()
        Me.OptionsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OptionsButton.Location = New System.Drawing.Point(416, 434)
        Me.OptionsButton.Name = "OptionsButton"
        Me.OptionsButton.Size = New System.Drawing.Size(106, 23)
        Me.OptionsButton.TabIndex = 7
        Me.OptionsButton.Text = "Opciones"
        Me.OptionsButton.UseVisualStyleBackColor = True
        '
        'DataImportForm
        '
        Me.ClientSize = New System.Drawing.Size(765, 460)
        Me.Controls.Add(Me.OptionsButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.SaveLogButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "DataImportForm"
        Me.Text = "Importación ACCURINT para NorreTec County"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.SaveLogButton, 0)
        Me.Controls.SetChildIndex(Me.DeleteButton, 0)
        Me.Controls.SetChildIndex(Me.OptionsButton, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel1, 0)
        Me.Controls.SetChildIndex(Me.GraphicLabel2, 0)
        Me.Controls.SetChildIndex(Me.GuideButton, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.ExitButton, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.OptionPanel.ResumeLayout(False)
        Me.OptionPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LogBox As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents SaveLogButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents OptionPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OptionsButton As System.Windows.Forms.Button
    Friend WithEvents OptionBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionBox3 As System.Windows.Forms.CheckBox
End Class
