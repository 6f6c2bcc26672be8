' Edits the connection profiles held in the application's configuration table, where each row is
' keyed by its PROFIL name and stores a server type, server, database, folders and language. On
' load the type and language lists and the profile names are filled, and the first profile is
' selected, which pulls its row into the fields; picking another profile does the same. Add and
' modify first pass CheckForm, which requires every folder and connection field and runs a
' connection test only when HasChanged shows the server, database or type were edited. They then
' write the fields to a row and save the table. Remove deletes the named row after confirmation
' and saves.
Option Explicit On
Imports Digital
Imports Digital.Controls

Public Class Frm005

    ''' <summary>
    ''' Set while LoadLists fills the combo boxes, so the handlers this triggers neither mark
    ''' changes nor load a profile early.
    ''' </summary>
    Private ToDisable As Boolean
    ''' <summary>
    ''' True once the server, database or server type differs from what was last loaded or tested.
    ''' CheckForm runs a connection test only while it is set, and a successful test or a fresh load
    ''' clears it.
    ''' </summary>
    Private HasChanged As Boolean

#Region "Form Methods"

    Private Sub Frm005_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLists()
    End Sub

    ''' <summary>
    ''' Runs for each control on translation and replaces its text with the engine's translated
    ''' text.
    ''' </summary>
    Private Overloads Sub Translate(ByRef element As Control) Handles MyBase.OnTranslate
        element.Text = ApplicationEngine.Translate(element.Text)
    End Sub

#End Region

#Region "Form Buttons"

    ''' <summary>
    ''' Both buttons share this handler and the sender's name decides the mode: only the control
    ''' named AddButton adds, and any other sender modifies the selected profile.
    ''' </summary>
    Private Sub AddRemoveButton(ByVal sender As Object, ByVal e As EventArgs) Handles ModifyButton.Click, AddButton.Click
        If CheckForm() Then
            AddModify(CType(sender, Button).Name = "AddButton")
        End If
    End Sub

    Private Sub TemplateBrowseButton(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseTemplateButton.Click
        ' Each folder dialog opens at the matching application path and writes to its box only on
        ' OK, so a cancel leaves the field unchanged.
        Using MyBrowse As New FolderBrowserDialog
            MyBrowse.SelectedPath = ApplicationEngine.GetApplication.DefaultPath
            If MyBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
                TemplateBox.Text = MyBrowse.SelectedPath
            End If
        End Using
    End Sub

    Private Sub PhotoBrowseButton(ByVal sender As Object, ByVal e As EventArgs) Handles BrowsePhotoButton.Click
        Using MyBrowse As New FolderBrowserDialog
            MyBrowse.SelectedPath = ApplicationEngine.GetApplication.PhotoPath
            If MyBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
                PhotoBox.Text = MyBrowse.SelectedPath
            End If
        End Using
    End Sub

    Private Sub DocsBrowseButton(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseDocButton.Click
        Using MyBrowse As New FolderBrowserDialog
            MyBrowse.SelectedPath = ApplicationEngine.GetApplication.DocsPath
            If MyBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
                DocsBox.Text = MyBrowse.SelectedPath
            End If
        End Using
    End Sub

    Private Sub BackupBrowseButton(ByVal sender As Object, ByVal e As EventArgs) Handles BackupButton.Click
        Using MyBrowse As New FolderBrowserDialog
            MyBrowse.SelectedPath = ApplicationEngine.GetApplication.DataPath
            If MyBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
                BackupBox.Text = MyBrowse.SelectedPath
            End If
        End Using
    End Sub

    Private Sub BrowseClicked(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Using MyBrowse As New OpenFileDialog
            ' Only .dbf files are offered, and the chosen full path becomes the database name.
            MyBrowse.Filter = "dbf file (*.dbf)|*.dbf"
            If MyBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
                DatabaseBox.Text = MyBrowse.FileName
            End If
            MyBrowse.Dispose()
        End Using
    End Sub

    Private Sub ExitButtonClicked(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub RemoveClicked(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveButton.Click
        Remove()
    End Sub

    Private Sub TestConnectionClicked(ByVal sender As Object, ByVal e As EventArgs) Handles TestConnectionButton.Click
        ' A successful test clears HasChanged, so the next save skips a second test; a failed one
        ' leaves it set, so saving tests again.
        If ApplicationEngine.TestConnection(ServerBox.Text, DatabaseBox.Text, CType(ServerTypeBox.SelectedItem, ItemObject)) Then
            HasChanged = False
        End If
    End Sub

#End Region

#Region "Form Events"

    Private Sub ProfileBoxSelection(ByVal sender As Object, ByVal e As EventArgs) Handles ProfileBox.SelectedIndexChanged
        LoadConnection()
    End Sub

    Private Sub ServerTypeBoxSelection(ByVal sender As Object, ByVal e As EventArgs) Handles ServerTypeBox.SelectedIndexChanged
        Dim ServerType As ItemObject = CType(ServerTypeBox.SelectedItem, ItemObject)
        ' Item data holds the enum's number as text. For the type whose data is 2, the server is
        ' fixed to localhost and a file is browsed for instead. Setting ServerBox.Text also fires
        ' TextInputChanged.
        If CInt(ServerType.Data) = 2 Then
            BrowseButton.Visible = True
            ServerBox.Text = "localhost"
            ServerBox.Enabled = False
        Else
            BrowseButton.Visible = False
            ServerBox.Enabled = True
        End If
        HasChanged = True
    End Sub

    Private Sub TextInputChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ServerBox.TextChanged, DatabaseBox.TextChanged
        If ToDisable Then Return
        HasChanged = True
    End Sub

#End Region

#Region "Form Subs"

    ''' <summary>
    ''' Add takes its name from LoadString rather than the profile box and appends a new row. Modify
    ''' overwrites the first row whose PROFIL equals the box text. Both end by saving the whole
    ''' table.
    ''' </summary>
    Private Sub AddModify(ByVal Add As Boolean)
        Dim ServerType As ItemObject = CType(ServerTypeBox.SelectedItem, ItemObject)
        Dim profil As String
        Dim NewRow As DataRow

        If Add Then
            profil = ApplicationEngine.LoadString("profil", "default")
            ' An empty name from LoadString ends the add with nothing stored.
            If profil = String.Empty Then Return
            NewRow = ApplicationEngine.GetApplication.GetConfigDatabases.NewRow
        Else
            profil = ProfileBox.Text
            ' Single quotes in the name are doubled so the DataTable filter stays valid, e.g.
            ' O'Neil becomes 'O''Neil'. A name with no stored row ends the modify without saving.
            Dim Found() As DataRow = ApplicationEngine.GetApplication.GetConfigDatabases.Select("PROFIL='" + profil.Replace("'", "''") + "'")
            If Found.Length = 0 Then Return
            NewRow = Found(0)
        End If

        NewRow("PROFIL") = profil
        ' CStr of an enum member gives its underlying number as text, so Enum.Parse turns the
        ' item's digits back into the member. LoadConnection later compares this column with the
        ' member names.
        NewRow("IP8") = [Enum].Parse(GetType(ServerTypeEnum), ServerType.Data)
        NewRow("SERVER") = ServerBox.Text
        NewRow("DBASE") = DatabaseBox.Text
        NewRow("TEMPLATES") = TemplateBox.Text
        NewRow("SLIKE") = PhotoBox.Text
        NewRow("DOCS") = DocsBox.Text
        NewRow("PATH") = ApplicationEngine.GetApplication.ApplicationPath
        NewRow("BACKUP") = BackupBox.Text
        NewRow("TEXTDB") = ApplicationEngine.GetApplication.TextDbPath
        NewRow("TEXTBOX") = LanguageBox.Text

        ' A new row must be added to the table, and its name to the profile list, by hand. An
        ' edited row is already in the table, so only its changes are accepted.
        If Add Then
            ApplicationEngine.GetApplication.GetConfigDatabases.Rows.Add(NewRow)
            ProfileBox.Items.Add(profil)
        Else
            ApplicationEngine.GetApplication.GetConfigDatabases.AcceptChanges()
        End If

        ApplicationEngine.GetApplication.SaveConfigDatabases()
    End Sub

    Private Sub LoadConnection()

        ' Skipped while LoadLists runs; LoadLists selects the first profile afterwards, which
        ' calls back here.
        If ToDisable Then Return
        If ProfileBox.Items.Count > 0 Then

            Dim NewRow As DataRow
            Dim profil As String = ProfileBox.Text
            ' With no text in the box, the first listed profile is used.
            If profil = String.Empty Then profil = CStr(ProfileBox.Items(0))

            NewRow = ApplicationEngine.GetApplication.GetConfigDatabases.Select("PROFIL='" + profil.Replace("'", "''") + "'")(0)

            ' Setting SelectedIndex fires ServerTypeBoxSelection. A stored type matching none of
            ' the four names leaves the type box on its current item.
            Select Case NewRow("IP8")
                Case ServerTypeEnum.PostgreSQL_8.ToString
                    ServerTypeBox.SelectedIndex = ServerTypeBox.FindStringExact("PostgreSQL 8.x")
                Case ServerTypeEnum.PostgreSQL_9.ToString
                    ServerTypeBox.SelectedIndex = ServerTypeBox.FindStringExact("PostgreSQL 9.x")
                Case ServerTypeEnum.SQLite.ToString
                    ServerTypeBox.SelectedIndex = ServerTypeBox.FindStringExact("SQLite")
                Case ServerTypeEnum.MS_SQL.ToString
                    ServerTypeBox.SelectedIndex = ServerTypeBox.FindStringExact("Microsoft SQL")
            End Select

            ServerBox.Text = CStr(NewRow("SERVER"))
            DatabaseBox.Text = CStr(NewRow("DBASE"))
            TemplateBox.Text = CStr(NewRow("TEMPLATES"))
            PhotoBox.Text = CStr(NewRow("SLIKE"))
            DocsBox.Text = CStr(NewRow("DOCS"))
            BackupBox.Text = CStr(NewRow("BACKUP"))
            ' FindStringExact returns -1 for an unknown language, which leaves no language
            ' selected.
            LanguageBox.SelectedIndex = LanguageBox.FindStringExact(CStr(NewRow("TEXTBOX")))
        End If
        ' Reset last because setting the type, server and database above fires the change
        ' handlers, which set HasChanged.
        HasChanged = False
    End Sub

    Private Sub Remove()
        Dim NewRow As DataRow
        Dim profil As String

        profil = ProfileBox.Text
        ' Answering No ends the removal; the profile name is passed along with the message.
        If ApplicationEngine.MsgAlert("Do you really want to remove the selected profile?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Settings", profil) = MsgBoxResult.No Then Return

        Dim Found() As DataRow = ApplicationEngine.GetApplication.GetConfigDatabases.Select("PROFIL='" + profil.Replace("'", "''") + "'")
        If Found.Length = 0 Then Return
        NewRow = Found(0)
        ' The row is removed and the table saved before the name leaves the list, so a name with
        ' no row leaves both the table and the list untouched.
        ApplicationEngine.GetApplication.GetConfigDatabases.Rows.Remove(NewRow)
        ApplicationEngine.GetApplication.SaveConfigDatabases()
        ProfileBox.Items.Remove(profil)
    End Sub

    Private Sub LoadLists()
        ToDisable = True

        ' The display text is what LoadConnection searches with FindStringExact, so these labels
        ' must match the strings there.
        ServerTypeBox.Items.Add(New ItemObject("PostgreSQL 8.x", CStr(ServerTypeEnum.PostgreSQL_8)))
        ServerTypeBox.Items.Add(New ItemObject("PostgreSQL 9.x", CStr(ServerTypeEnum.PostgreSQL_9)))
        ServerTypeBox.Items.Add(New ItemObject("SQLite", CStr(ServerTypeEnum.SQLite)))
        ServerTypeBox.Items.Add(New ItemObject("Microsoft SQL", CStr(ServerTypeEnum.MS_SQL)))

        Dim NewRow As DataRow
        For Each NewRow In ApplicationEngine.GetApplication.GetConfigDatabases.Rows
            ProfileBox.Items.Add(NewRow("PROFIL"))
        Next

        ' Cleared before index 0 is selected, so that selection loads the first profile's fields.
        ToDisable = False

        LanguageBox.Items.Add("EN")
        LanguageBox.Items.Add("SLO")

        If ProfileBox.Items.Count > 0 Then ProfileBox.SelectedIndex = 0
    End Sub

    Private Function CheckForm() As Boolean
        ' Or evaluates every comparison. The language box is not required.
        If ServerBox.Text = String.Empty _
            Or DatabaseBox.Text = String.Empty _
            Or TemplateBox.Text = String.Empty _
            Or PhotoBox.Text = String.Empty _
            Or DocsBox.Text = String.Empty _
            Or BackupBox.Text = String.Empty Then

            ApplicationEngine.MsgAlert("Please fill in all fields.", MsgBoxStyle.Exclamation, "Settings")
            Return False
        End If

        ' When the connection fields are unchanged the test is skipped, so saving only folder
        ' edits needs no live server.
        If HasChanged Then
            If ApplicationEngine.TestConnection(ServerBox.Text, DatabaseBox.Text, CType(ServerTypeBox.SelectedItem, ItemObject)) Then
                HasChanged = False
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If
    End Function

#End Region

End Class
