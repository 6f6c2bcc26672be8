''' <summary>
''' Lets the user choose an export kind (data with no file, an XLS file or a text file) and, for the
''' file kinds, a target path. The caller reads ExportType and FileName after the dialog closes with
''' OK. Load fills the type list and selects its first entry, which raises SelectedIndexChanged and
''' sets the file panel's visibility. Browse writes the chosen path into the text box, and OK checks
''' that path before closing.
''' </summary>
Public Class DlgExcel

    Private Sub DialogoExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TypeBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("DlgExportDati_TypeDati"), "IMPLICIT"))
        TypeBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("DlgExportDati_TypeFileExcel"), "XLS"))
        TypeBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("DlgExportDati_TypeFileText"), "TXT"))
        TypeBox.SelectedIndex = 0
        AppHelper.TranslateForm(Me)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' ExportType is the list position plus one, so only the XLS (2) and TXT (3) entries need a
        ' non-blank file name; IMPLICIT (1) closes with no path.
        If ExportType > 1 And TextBox1.Text.Trim = String.Empty Then
            AppHelper.ShowFormattedMessage("DlgExportDati_EnterFileName", MsgBoxStyle.Exclamation, "DlgExportDati_TypeDiEsportazione", New String() {})
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub


    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim export As Digital.Controls.ItemObject = TypeBox.SelectedItem

        Using f As New SaveFileDialog
            ' Only XLS and TXT set an extension and filter. For any other entry the save dialog
            ' opens with its defaults.
            Select Case export.Data
                Case "XLS"
                    f.DefaultExt = "xls"
                    f.Filter = "Office XLS|*.xls"
                Case "TXT"
                    f.DefaultExt = "txt"
                    f.Filter = AppHelper.Translate("DlgExportDati_FileTesto") & "|*.txt"
            End Select
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = f.FileName
            End If
        End Using

    End Sub

    Private Sub TypeBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeBox.SelectedIndexChanged
        Dim export As Digital.Controls.ItemObject = TypeBox.SelectedItem
        Select Case export.Data
            Case "IMPLICIT"
                FilePanel.Visible = False
            Case "XLS", "TXT"
                FilePanel.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' This follows the order of the Add calls in Load: 1 is IMPLICIT, 2 is XLS, 3 is TXT.
    ''' Reordering those calls changes what callers receive.
    ''' </summary>
    Public ReadOnly Property ExportType() As Integer
        Get
            Return TypeBox.SelectedIndex + 1
        End Get
    End Property

    Public ReadOnly Property FileName() As String
        Get
            ' Returned untrimmed, so it may carry spaces or be empty when the choice is IMPLICIT.
            Return TextBox1.Text
        End Get
    End Property

End Class
