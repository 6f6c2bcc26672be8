' Lets the user choose a database server type and edit the server, database and folder settings,
' reading them from AppHelper.Settings on load and writing them back on OK. The server type list
' holds four items whose Data carries a code from 0 to 3, and every handler branches on that code,
' with 2 meaning SQLite. Testing the connection may check that the host resolves, asks for
' credentials, and opens and closes a DBaseEnv for the matching provider. A successful test
' enables the OK button and a failed one disables it. OK copies every field into settings and
' closes with DialogResult.OK, and Close closes with Cancel.
Imports Digital.ApplicationData
Imports Digital.Controls
Imports Digital.Utils
Imports Digital.Database
Imports System.Net

Public Class FrmConfig

#Region "Variables"

    ''' <summary>
    ''' Filled with this form's controls by Utils.CreateControlsList when the form loads.
    ''' </summary>
    Private MyControls As Generic.List(Of Control) = New Generic.List(Of Control)

#End Region

#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Form Code"

    Private Sub VisualInit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Digital.Utils.Utils.CreateControlsList(Me, MyControls)

        AppHelper.TranslateForm(Me)

        ' The font is replaced only when the CurrentDPI string is anything other than "96x96".
        If Not CurrentDPI = "96x96" Then
            Me.Font = AppFont.GetFont(Me)
        End If

        ' The codes stored here are what OkButton_Click casts directly to ServerTypeEnum, so each
        ' code is taken as that enum's value.
        Me.ServerTypeBox.Items.Add(New ItemObject("PostgreSQL 8.x", CStr(0)))
        Me.ServerTypeBox.Items.Add(New ItemObject("PostgreSQL 9.x", CStr(1)))
        Me.ServerTypeBox.Items.Add(New ItemObject("SQLite", CStr(2)))
        Me.ServerTypeBox.Items.Add(New ItemObject("MS SQL/MSDE", CStr(3)))
        ' Index 0 stays selected when the saved type matches none of the cases below. Each
        ' assignment raises SelectedIndexChanged, which adjusts ServerBox and BrowseButton.
        Me.ServerTypeBox.SelectedIndex = 0
        Select Case AppHelper.Settings.ServerType
            Case ServerTypeEnum.PostgreSQL_8
                Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact("PostgreSQL 8.x")
            Case ServerTypeEnum.PostgreSQL_9
                Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact("PostgreSQL 9.x")
            Case ServerTypeEnum.SQLite
                Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact("SQLite")
            Case ServerTypeEnum.MS_SQL
                Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact("MS SQL/MSDE")
        End Select

        ' This runs after the selection is made, so for SQLite the saved server text replaces the
        ' "SQLite" written by the selection handler, while the box stays disabled.
        Me.ServerBox.Text = AppHelper.Settings.Server
        Me.DatabaseBox.Text = AppHelper.Settings.Database
        Me.TemplateBox.Text = AppHelper.Settings.Template
        Me.PhotoBox.Text = AppHelper.Settings.Photo
        Me.DocsBox.Text = AppHelper.Settings.Docs
        Me.BackupBox.Text = AppHelper.Settings.BackupDir

    End Sub

    Private Sub TestConnectionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestConnectionButton.Click

        ' For every type except SQLite (code 2), the host name must resolve through DNS. If
        ' Dns.GetHostAddresses throws, a message is shown and the test ends without touching the
        ' OK button.
        If CInt(DirectCast(Me.ServerTypeBox.SelectedItem, ItemObject).Data) <> 2 Then
            Try
                Dns.GetHostAddresses(Me.ServerBox.Text)
            Catch ex As Exception
                AppHelper.ShowFormattedMessage(Me.ServerBox.Text & " - Host Not Found !", MsgBoxStyle.Critical, "Connection Error", New String() {})
                Exit Sub
            End Try
        End If

        ' SQLite needs no credentials. For the other types an empty entry, including a cancelled
        ' prompt, ends the test and leaves the OK button as it was.
        Dim Username As String = String.Empty
        Dim Password As String = String.Empty
        If CInt(DirectCast(Me.ServerTypeBox.SelectedItem, ItemObject).Data) <> 2 Then
            Username = InputBox("Please enter Your DB Username", "Username Input")
            If Username = String.Empty Then Exit Sub
            Password = InputBox("Please enter Your DB Password", "Username Input")
            If Password = String.Empty Then Exit Sub
        End If

        Dim Item As ItemObject = DirectCast(Me.ServerTypeBox.SelectedItem, ItemObject)
        Dim ConnectionResult As Boolean
        Dim DBEnv As DBaseEnv = Nothing
        ' Codes 0 and 1 both use the PostgreSQL provider. For SQLite, the database box holds a
        ' file path that becomes a connection string; for example, C:\data\app.db gives "Data
        ' Source=C:\data\app.db;Version=3;".
        Select Case CInt(Item.Data)
            Case 0, 1
                DBEnv = New DBaseEnv(DataProviderType.PostgreSQL)
                ConnectionResult = DBEnv.StartConnection(Me.ServerBox.Text, Me.DatabaseBox.Text, Username, Password, String.Empty)
            Case 2
                DBEnv = New DBaseEnv(DataProviderType.SQLite)
                ConnectionResult = DBEnv.StartConnection("Data Source=" & Me.DatabaseBox.Text & ";Version=3;")
            Case 3
                DBEnv = New DBaseEnv(DataProviderType.MicrosoftSQL)
                ConnectionResult = DBEnv.StartConnection(Me.ServerBox.Text, Me.DatabaseBox.Text, Username, Password, String.Empty)
        End Select

        ' The OK button's state follows the result of the latest completed test, which lets a
        ' failed retest block saving again.
        If ConnectionResult = True Then
            Me.OkButton.Enabled = True
            AppHelper.ShowFormattedMessage("Your database configuration is correct and able of being connected to.", MsgBoxStyle.Information, "Connection Error", New String() {})
        Else
            Me.OkButton.Enabled = False
            ' ErrorMsg on the same DBEnv supplies the reason for the failure.
            AppHelper.ShowFormattedMessage("The test of database connection has failed, with message: " & DBEnv.ErrorMsg, MsgBoxStyle.Exclamation, "Connection Error", New String() {})
        End If

        'Close The Connector
        DBEnv.CloseConnection()
        DBEnv = Nothing

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

        Dim Item As ItemObject = DirectCast(Me.ServerTypeBox.SelectedItem, ItemObject)

        ' The server type is stored from the selected item's numeric code, not from its display
        ' text.
        AppHelper.Settings.ServerType = CType(CInt(Item.Data), ServerTypeEnum)
        AppHelper.Settings.Server = Me.ServerBox.Text
        AppHelper.Settings.Database = Me.DatabaseBox.Text
        AppHelper.Settings.Template = Me.TemplateBox.Text
        AppHelper.Settings.Photo = Me.PhotoBox.Text
        AppHelper.Settings.Docs = Me.DocsBox.Text
        AppHelper.Settings.BackupDir = Me.BackupBox.Text

        ' DialogResult.OK tells the caller that the settings have been updated.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BrowseTemplateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseTemplateButton.Click

        Using Dialog As New FolderBrowserDialog

        ' The dialog starts at the saved setting rather than at the current text box value.
        ' Cancelling leaves the box unchanged.
        Dialog.SelectedPath = AppHelper.Settings.Template

        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.TemplateBox.Text = Dialog.SelectedPath
        End If

        End Using

    End Sub

    Private Sub BrowsePhotoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowsePhotoButton.Click

        Using Dialog As New FolderBrowserDialog

            ' As with the template folder, the dialog opens at the saved photo setting, and only
            ' OK changes the box.
            Dialog.SelectedPath = AppHelper.Settings.Photo

            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.PhotoBox.Text = Dialog.SelectedPath
            End If

        End Using

    End Sub

    Private Sub BrowseDocButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseDocButton.Click

        Using Dialog As New FolderBrowserDialog

            ' The dialog opens at the saved docs folder, and a cancelled dialog keeps the current
            ' text.
            Dialog.SelectedPath = AppHelper.Settings.Docs

            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.DocsBox.Text = Dialog.SelectedPath
            End If

        End Using

    End Sub

    Private Sub BackupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupButton.Click

        Using Dialog As New FolderBrowserDialog

            ' The dialog opens at the saved backup folder, and only OK writes the new path.
            Dialog.SelectedPath = AppHelper.Settings.BackupDir

            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.BackupBox.Text = Dialog.SelectedPath
            End If

        End Using

    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

        Using Dialog As New OpenFileDialog

            ' Lists files ending in .dbs or .db; the chosen full path becomes the SQLite database
            ' value.
            Dialog.Filter = "Database Files (dbs)|*.dbs;*.db"

            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.DatabaseBox.Text = Dialog.FileName
            End If

            Dialog.Dispose()

        End Using

    End Sub

    Private Sub ServerTypeBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerTypeBox.SelectedIndexChanged

        Dim Item As ItemObject = DirectCast(Me.ServerTypeBox.SelectedItem, ItemObject)

        ' For SQLite the server box is fixed to "SQLite" and disabled, and the file browse button
        ' is shown. Switching to another type hides the button and re-enables the box but keeps
        ' whatever text it holds.
        If CInt(Item.Data) = 2 Then
            Me.BrowseButton.Visible = True
            Me.ServerBox.Text = "SQLite"
            Me.ServerBox.Enabled = False
        Else
            Me.BrowseButton.Visible = False
            Me.ServerBox.Enabled = True
        End If

    End Sub

#End Region

End Class
