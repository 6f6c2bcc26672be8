' Scales control fonts for screens whose DPI is not 96, keeping one scaled font per family, style
' and size so repeated requests reuse it.
Imports System.Drawing
Imports System.Windows.Forms
Imports Digital.ApplicationData
Imports Digital.Utils.Utils


Public Class ApplicationFont
    Dim UsedFont As Hashtable
    Dim dpi_x As Integer
    Dim dpi_y As Integer
    Public Sub New()
        UsedFont = New Hashtable
        'Retrieve the DPI
        GetCurrentDPI(dpi_x, dpi_y)
    End Sub

    Public Function GetFont(ByVal Ctrl As Control) As Font

        Dim OldFont As Drawing.Font = Nothing
        Dim FontKey As String

        FontKey = Ctrl.Font.FontFamily.ToString & "_" & Ctrl.Font.Style.ToString & "_" & Ctrl.Font.Size.ToString

        OldFont = UsedFont.Item(FontKey)

        If OldFont Is Nothing Then
            ' The size is multiplied by 96 over the horizontal DPI only; a 10 point font at 120
            ' DPI becomes 8 points.
            OldFont = New System.Drawing.Font(Ctrl.Font.FontFamily, Ctrl.Font.Size * (96 / dpi_x), Ctrl.Font.Style, Ctrl.Font.Unit)
            UsedFont.Add(FontKey, OldFont)
        End If

        Return OldFont
    End Function
End Class
