Namespace CompoundControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExplorerView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitControl = New System.Windows.Forms.SplitContainer
        Me.TreeControl = New System.Windows.Forms.TreeView
        Me.ListControl = New Digital.Controls.ListViewEx
        Me.SplitControl.Panel1.SuspendLayout()
        Me.SplitControl.Panel2.SuspendLayout()
        Me.SplitControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitControl
        '
        Me.SplitControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitControl.Location = New System.Drawing.Point(0, 0)
        Me.SplitControl.Name = "SplitControl"
        '
        'SplitControl.Panel1
        '
        Me.SplitControl.Panel1.Controls.Add(Me.TreeControl)
        '
        'SplitControl.Panel2
        '
        Me.SplitControl.Panel2.Controls.Add(Me.ListControl)
        Me.SplitControl.Size = New System.Drawing.Size(426, 150)
        Me.SplitControl.SplitterDistance = 159
        Me.SplitControl.TabIndex = 0
        '
        'TreeControl
        '
        Me.TreeControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeControl.Location = New System.Drawing.Point(0, 0)
        Me.TreeControl.Name = "TreeControl"
        Me.TreeControl.Size = New System.Drawing.Size(159, 150)
        Me.TreeControl.TabIndex = 0
        '
        'ListControl
        '
        Me.ListControl.AutoGenerateColumns = Digital.Controls.ListViewEx.AutoGenerateValues.Always
        Me.ListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListControl.FullRowSelect = True
        Me.ListControl.Location = New System.Drawing.Point(0, 0)
        Me.ListControl.Name = "ListControl"
        Me.ListControl.Size = New System.Drawing.Size(263, 150)
        Me.ListControl.TabIndex = 0
        Me.ListControl.UseCompatibleStateImageBehavior = False
        Me.ListControl.View = System.Windows.Forms.View.Details
        '
        'ExplorerView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitControl)
        Me.Name = "ExplorerView"
        Me.Size = New System.Drawing.Size(426, 150)
        Me.SplitControl.Panel1.ResumeLayout(False)
        Me.SplitControl.Panel2.ResumeLayout(False)
        Me.SplitControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Public WithEvents SplitControl As System.Windows.Forms.SplitContainer
    Public WithEvents TreeControl As System.Windows.Forms.TreeView
    Public WithEvents ListControl As Digital.Controls.ListViewEx

End Class

End Namespace
