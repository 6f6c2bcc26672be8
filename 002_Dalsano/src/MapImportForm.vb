' Lets the user pick a DXF file and, on preview, passes it to a new DxfLayerValidator whose events
' fill a log list and a progress bar. Browsing fills TextBox1 and enables PreviewButton, which
' calls LoadMap with that path. LoadMap clears the log and bar before each load, then the handlers
' write to them as events arrive.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO

Imports Digital.Forms
Imports netDxf
Public Class MapImportForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Because this field is declared WithEvents, each new instance assigned in LoadMap is hooked
    ''' to the Handles MapImporter handlers below.
    ''' </summary>
    Private WithEvents MapImporter As DxfLayerValidator

#End Region

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadMapImporter()
    End Sub

#Region " Form Events "

    Private Sub TranslateObjects(ByRef MyControl As Control) Handles Me.OnTranslate
        MyControl.Text = Translate(MyControl.Text)
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim strFileName As String = String.Empty
        Using OpenDialog As New OpenFileDialog
            OpenDialog.InitialDirectory = AppHelper.Settings.DrawingDirectory
            OpenDialog.DefaultExt = "*.dxf"
            OpenDialog.Filter = "File DXF (*.dxf)|*.dxf"
            If OpenDialog.ShowDialog = DialogResult.OK Then
                strFileName = OpenDialog.FileName
            End If
            OpenDialog.Dispose()
            ' A cancelled dialog leaves the name empty, so the text box and PreviewButton stay
            ' unchanged; Using still disposes the dialog on this exit.
            If strFileName = String.Empty Then Exit Sub
        End Using

        TextBox1.Text = strFileName
        PreviewButton.Enabled = True
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Me.PreviewButton.Enabled = False
        ' Finally re-enables the button even when LoadMap throws.
        Try
            LoadMap(TextBox1.Text)
        Finally
            Me.PreviewButton.Enabled = True
        End Try
    End Sub

#End Region


#Region " Private Methods "
    Private Sub WriteError(ByVal strError As String) Handles MapImporter.DisplayError
        WriteMsg(2, strError)
        ShowFormattedMessage(strError, MsgBoxStyle.Critical, Me.Text, New String() {})
    End Sub
    Private Sub WarningMsg(ByVal msg As String) Handles MapImporter.EseguiQuery
        WriteMsg(0, msg)
    End Sub

    Private Sub ShowProgress(ByVal current As Integer, ByVal total As Integer) Handles MapImporter.SetMaxIstruzioni
        ' LoadMap zeroes Maximum before each load, so only the first progress event of a run sets
        ' the total; for example, events (1,40) and then (2,40) fix Maximum at 40.
        If Bar.Maximum = 0 Then
            Bar.Maximum = total
            Bar.Visible = True
        End If
        Bar.Value = current
        MsgLabel.Text = current.ToString & "/" & total.ToString
        Application.DoEvents()
    End Sub

    Private Sub AdvanceMsg(ByVal msg As String) Handles MapImporter.Modificato
        WriteMsg(1, msg)
    End Sub

    ''' <summary>
    ''' img picks the row icon: 0 for EseguiQuery, 1 for Modificato, 2 for errors.
    ''' </summary>
    Private Sub WriteMsg(ByVal img As Integer, ByVal msg As String)
        Dim i As New ListViewItem
        Dim s As New ListViewItem.ListViewSubItem

        i.ImageIndex = img
        s.Text = msg
        i.SubItems.Add(s)
        LogView.Items.Add(i)
        LogView.Items(LogView.Items.Count - 1).EnsureVisible()
        Application.DoEvents()
    End Sub

    Private Sub LoadMap(ByVal DXFFile As String)
        Cursor = Cursors.WaitCursor
        Map.Enabled = False
        MsgLabel.Text = String.Empty
        MsgLabel.Visible = True
        Bar.Maximum = 0
        LogView.Items.Clear()
        MapImporter = New DxfLayerValidator

        ' The view is zoomed only when LoadDrawing returns True.
        If MapImporter.LoadDrawing(DXFFile) Then
            Map.ZoomImporter()
        End If

        Bar.Visible = False
        MsgLabel.Text = String.Empty
        Cursor = Cursors.Arrow
    End Sub

    Private Sub LoadMapImporter()
        LogView.Columns.Add(Translate("Num"), 50, HorizontalAlignment.Center)
        LogView.Columns.Add(Translate("Descrizione"), 225)
    End Sub


#End Region

End Class
