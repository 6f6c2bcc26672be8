' On load, a form name starting with Set or Get appears in GraphicLabel1 without that prefix.
Namespace Forms
Public Class FrmGraphics

    Private Sub FrmGraphics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Name.StartsWith("Set") Or Me.Name.StartsWith("Get") Then
            GraphicLabel1.Text = Me.Name.Substring(3)
        End If
    End Sub

End Class
End Namespace
