' Edits the stored connection profiles held in CurrentProfile. On load the form fills the
' server-type and language lists, then shows the saved profiles. Choosing a profile copies its
' values into the controls. Add and Modify copy the controls back into CurrentProfile and then
' persist them. The IsInitialize flag hides AlertLabel while code is filling the controls, so the
' label only marks edits the user has not saved. Test Connection builds a throwaway DBaseEnv from
' the current entries and never changes the profile.
Imports Digital
Imports Digital.Database

Public Class Frm940

    Inherits Digital.Forms.FrmGraphics

    ''' <summary>
    ''' True only while controls are being filled in code. The change handlers check it so that
    ''' programmatic updates do not show AlertLabel.
    ''' </summary>
    Private IsInitialize As Boolean

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each ItemObject keeps its ServerTypeEnum value in Data, which SaveProfile and
    ''' TestConnection_Click read back. GetProfile finds items again by their exact display text, so
    ''' these labels must stay in step with it.
    ''' </summary>
    Private Sub Frm940_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.IsInitialize = True

        Me.ServerTypeBox.Items.Add(New Controls.ItemObject(Language.String(609), ServerTypeEnum.PostgreSQL_8))
        Me.ServerTypeBox.Items.Add(New Controls.ItemObject(Language.String(611), ServerTypeEnum.PostgreSQL_9))
        Me.ServerTypeBox.Items.Add(New Controls.ItemObject(Language.String("SQLite"), ServerTypeEnum.SQLite))
        Me.ServerTypeBox.Items.Add(New Controls.ItemObject(Language.String(610), ServerTypeEnum.MS_SQL))
        Me.ServerTypeBox.SelectedIndex = 0

        Me.LanguageBox.Items.Add(Language.String(2))
        Me.LanguageBox.Items.Add(Language.String(602))

        Me.IsInitialize = False

        ' ShowProfiles sets and clears IsInitialize itself, so it can run after the flag is
        ' cleared here.
        Me.ShowProfiles()

    End Sub

    ''' <summary>
    ''' The dialog opens at the path saved in the profile, not at the text currently in the box. A
    ''' chosen path only reaches the box, and it is kept only when Add or Modify runs.
    ''' </summary>
    Private Sub BrowseTemplate(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseTemplateButton.Click

        Dim tb As New FolderBrowserDialog

        Try

            tb.SelectedPath = CurrentProfile.TemplatePath

            If tb.ShowDialog = Windows.Forms.DialogResult.OK Then

                Me.TemplateBox.Text = tb.SelectedPath

            End If

        Finally

            tb.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Works like BrowseTemplate, but for the photo folder.
    ''' </summary>
    Private Sub BrowsePhoto(ByVal sender As Object, ByVal e As EventArgs) Handles BrowsePhotoButton.Click

        Dim tb As New FolderBrowserDialog

        Try

            tb.SelectedPath = CurrentProfile.PhotoPath

            If tb.ShowDialog = Windows.Forms.DialogResult.OK Then

                Me.PhotoBox.Text = tb.SelectedPath

            End If

        Finally

            tb.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Works like BrowseTemplate, but for the document folder.
    ''' </summary>
    Private Sub BrowseDocs(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseDocButton.Click

        Dim tb As New FolderBrowserDialog

        Try

            tb.SelectedPath = CurrentProfile.DocPath

            If tb.ShowDialog = Windows.Forms.DialogResult.OK Then

                Me.DocsBox.Text = tb.SelectedPath

            End If

        Finally

            tb.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Works like BrowseTemplate, but for the backup folder.
    ''' </summary>
    Private Sub BrowseBackup(ByVal sender As Object, ByVal e As EventArgs) Handles BackupButton.Click

        Dim tb As New FolderBrowserDialog

        Try

            tb.SelectedPath = CurrentProfile.BackupPath

            If tb.ShowDialog = Windows.Forms.DialogResult.OK Then

                Me.BackupBox.Text = tb.SelectedPath

            End If

        Finally

            tb.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Uses a file picker instead of a folder picker, because DatabaseBox holds the database file
    ''' path that the SQLite branch of TestConnection_Click opens.
    ''' </summary>
    Private Sub BrowseServer(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click

        Dim [of] As New OpenFileDialog

        Try

            [of].Filter = Language.String(109)

            If [of].ShowDialog = Windows.Forms.DialogResult.OK Then

                Me.DatabaseBox.Text = [of].FileName

            End If

            [of].Dispose()

        Finally

            [of].Dispose()

        End Try

    End Sub

    Private Sub Frm940Exit(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' An empty answer from Input cancels the add. Otherwise the current field values are stored
    ''' under the new name and written out. ShowProfiles then reselects the first profile in the
    ''' list, which is not necessarily the new one.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        Dim profileName As String = Input(Language.String(3), Language.String(603))

        If profileName = String.Empty Then Return

        ' SaveProfile does not set the name, so it is assigned here first.
        CurrentProfile.ProfileName = profileName

        Me.SaveProfile(profileName)

        CurrentProfile.SaveCurrentProfile()

        CurrentProfile.WriteProfiles()

        Me.ShowProfiles()

        Me.AlertLabel.Visible = False

    End Sub

    ''' <summary>
    ''' Saves the fields under the selected profile. ShowProfiles is not called, so the list and the
    ''' current selection stay as they are.
    ''' </summary>
    Private Sub ModifyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyButton.Click

        Me.SaveProfile(Me.ProfileBox.Text)
        CurrentProfile.SaveCurrentProfile()

        CurrentProfile.WriteProfiles()

        Me.AlertLabel.Visible = False

    End Sub

    ''' <summary>
    ''' After the delete, ShowProfiles selects the first remaining profile. If none are left,
    ''' GetProfile is skipped and the fields keep their old values.
    ''' </summary>
    Private Sub RemoveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveButton.Click

        CurrentProfile.DeleteProfile(Me.ProfileBox.Text)

        CurrentProfile.WriteProfiles()

        Me.ShowProfiles()

    End Sub

    ''' <summary>
    ''' For server types other than SQLite, the host name is checked with a DNS lookup first. The
    ''' credentials asked for here are used only for this test and are never stored.
    ''' </summary>
    Private Sub TestConnection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestConnectionButton.Click

        Dim connected As Boolean
        Dim user As String = String.Empty
        Dim pwd As String = String.Empty
        Dim srvtype As Controls.ItemObject = DirectCast(Me.ServerTypeBox.SelectedItem, Controls.ItemObject)

        If CInt(srvtype.Data) <> ServerTypeEnum.SQLite Then

            Try

                System.Net.Dns.GetHostAddresses(Me.ServerBox.Text)

            Catch ex As Exception

                Warn(Language.String(602), MsgBoxStyle.Critical, Language.String(604), CurrentProfile.Server)

                ' A failed lookup ends the test before any credentials are requested.
                Exit Sub

            End Try

            user = Input(Language.String(602), Language.String(605))

            If user = String.Empty Then Exit Sub

            pwd = Input(Language.String(606), Language.String(605))

            ' Leaving the user name or password empty cancels the test.
            If pwd = String.Empty Then Exit Sub

        End If

        Dim CSLine As DBaseEnv = Nothing

        ' Both PostgreSQL versions use the same provider. For example, with DatabaseBox set to
        ' "app.db" the SQLite string becomes "data source=app.db;FailIfMissing=true", so a missing
        ' file reports a failure instead of creating a new file.
        Select Case CInt(srvtype.Data)
            Case ServerTypeEnum.PostgreSQL_8, ServerTypeEnum.PostgreSQL_9
                CSLine = New DBaseEnv(DataProviderType.PostgreSQL)

                connected = CSLine.StartConnection(Me.ServerBox.Text, Me.DatabaseBox.Text, user, pwd, String.Empty)

            Case ServerTypeEnum.SQLite
                CSLine = New DBaseEnv(DataProviderType.SQLite)

                connected = CSLine.StartConnection("data source=" & Me.DatabaseBox.Text & ";FailIfMissing=true")

            Case ServerTypeEnum.MS_SQL

                CSLine = New DBaseEnv(DataProviderType.MsSQL)

                connected = CSLine.StartConnection(Me.ServerBox.Text, Me.DatabaseBox.Text, user, pwd, String.Empty)

        End Select


        If connected Then

            Warn(Language.String("连接成功！"), MsgBoxStyle.Information, Language.String(604))

        Else

            ' On failure, the message is followed by the provider's error text from ErrorMsg.
            Warn(Language.String("数据库服务器连接失败。") & CSLine.ErrorMsg, MsgBoxStyle.Exclamation, Language.String(604))

        End If

        ' The connection is closed whether the test succeeded or failed.
        CSLine.CloseConnection()

        CSLine = Nothing

    End Sub

    Private Sub ProfileChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileBox.SelectedIndexChanged

        Me.GetProfile()

    End Sub

    ''' <summary>
    ''' Shows AlertLabel when the user changes a list selection, and Add or Modify hides it again.
    ''' </summary>
    Private Sub SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LanguageBox.SelectedIndexChanged, _
        ServerTypeBox.SelectedIndexChanged

        If Me.IsInitialize Then Exit Sub

        Me.AlertLabel.Visible = True

    End Sub

    Private Sub InputChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DatabaseBox.TextChanged, _
        ServerBox.TextChanged, TemplateBox.TextChanged, PhotoBox.TextChanged, DocsBox.TextChanged, _
        BackupBox.TextChanged

        If Me.IsInitialize Then Exit Sub

        Me.AlertLabel.Visible = True

    End Sub

    ''' <summary>
    ''' Does nothing when there are no profiles. FindStringExact returns -1 when the text is not
    ''' found, and setting SelectedIndex to -1 clears the selection. This happens, for example, when
    ''' the stored LanguageStr matches no item in LanguageBox.
    ''' </summary>
    Private Sub GetProfile()

        If Me.ProfileBox.Items.Count > 0 Then

            CurrentProfile.GetProfile(Me.ProfileBox.Text)

            Select Case CurrentProfile.ServerType

                Case ServerTypeEnum.PostgreSQL_8

                    Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact(Language.String(609))

                Case ServerTypeEnum.PostgreSQL_9

                    Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact(Language.String(611))

                Case ServerTypeEnum.SQLite

                    Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact(Language.String("SQLite"))

                Case ServerTypeEnum.MS_SQL

                    Me.ServerTypeBox.SelectedIndex = Me.ServerTypeBox.FindStringExact(Language.String(610))

            End Select

            Me.ServerBox.Text = CurrentProfile.Server
            Me.DatabaseBox.Text = CurrentProfile.Database
            Me.TemplateBox.Text = CurrentProfile.TemplatePath
            Me.PhotoBox.Text = CurrentProfile.PhotoPath
            Me.DocsBox.Text = CurrentProfile.DocPath
            Me.BackupBox.Text = CurrentProfile.BackupPath
            Me.LanguageBox.SelectedIndex = Me.LanguageBox.FindStringExact(CurrentProfile.LanguageStr)

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list from the TagDescription column of ProfileSet. Setting SelectedIndex to 0
    ''' after Clear raises ProfileChanged, so the first profile's fields are loaded while
    ''' IsInitialize keeps AlertLabel hidden.
    ''' </summary>
    Private Sub ShowProfiles()

        Me.IsInitialize = True

        Me.ProfileBox.Items.Clear()

        For Each dr As DataRow In CurrentProfile.ProfileSet.Rows

            Me.ProfileBox.Items.Add(dr(CurrentProfile.TagDescription))

        Next

        If Me.ProfileBox.Items.Count > 0 Then

            Me.ProfileBox.SelectedIndex = 0

            Me.GetProfile()

        End If

        Me.IsInitialize = False

    End Sub

    ''' <summary>
    ''' Only updates CurrentProfile in memory. Callers must then call SaveCurrentProfile and
    ''' WriteProfiles to persist the changes.
    ''' </summary>
    Private Sub SaveProfile(ByVal p As String)

        Dim s As Controls.ItemObject = DirectCast(Me.ServerTypeBox.SelectedItem, Controls.ItemObject)

        ' Data is boxed, so it is converted to Integer first and then cast to the enum.
        CurrentProfile.ServerType = CType(CInt(s.Data), ServerTypeEnum)

        CurrentProfile.Server = Me.ServerBox.Text
        CurrentProfile.Database = Me.DatabaseBox.Text
        CurrentProfile.TemplatePath = Me.TemplateBox.Text
        CurrentProfile.PhotoPath = Me.PhotoBox.Text
        CurrentProfile.DocPath = Me.DocsBox.Text
        CurrentProfile.BackupPath = Me.BackupBox.Text
        ' Stores the displayed language text, which GetProfile later matches exactly.
        CurrentProfile.LanguageStr = Me.LanguageBox.Text

    End Sub

End Class
