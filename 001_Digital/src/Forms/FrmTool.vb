' Relays every click on the Tool strip to subscribers through OnToolbarItemClicked, passing the
' strip as sender. On load, a form name starting with Set appears in GraphicLabel1 without those
' three letters. ToolBarCommand gives Refresh the value of FormManager.IdRefresh.
Namespace Forms
Public Class FrmTool

    Public Delegate Sub ToolbarItemClickedHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    Public Event OnToolbarItemClicked As ToolbarItemClickedHandler

    Public Enum ToolBarCommand
        Refresh = FormManager.IdRefresh
    End Enum

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Name.StartsWith("Set") Then
            GraphicLabel1.Text = Me.Name.Substring(3)
        End If
    End Sub

    Private Sub Tool_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Tool.ItemClicked
        RaiseEvent OnToolbarItemClicked(sender, e)
    End Sub

End Class
End Namespace
