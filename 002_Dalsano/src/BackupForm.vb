' Exports the PostgreSQL database to a dated zip file, uploads that file and then mails a notice
' about it. PathTextBox is the state that links the steps. GetDatabaseFile proposes a zip path in
' the temp folder. ExecuteSQL fills a script template, runs it, zips its output and deletes the
' intermediate files. The parameterless EmailButton_Click uploads the zip through FileUploader and
' sends the notice over SMTP. AutoButton runs all three in that order.
Imports System.IO
Imports Ionic.Zip
Imports System.Net.Mail
Imports System.Net
Imports Digital.Utils

Public Class BackupForm

    ''' <summary>
    ''' Declared WithEvents so that Upload_Action receives its Progress events; it holds an instance
    ''' only while EmptyDatabase runs.
    ''' </summary>
    Private WithEvents Upload As FileUploader

    ''' <summary>
    ''' Buttons raised through OnButtonClick are told apart by their Name: "100" starts the export
    ''' and "101" closes the form.
    ''' </summary>
    Private Sub BackupForm_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.OnButtonClick
        Select Case sender.Name
            Case 100
                ExecuteSQL()
            Case 101
                Close()
        End Select
    End Sub

    ''' <summary>
    ''' ExecuteSQL reports its own errors and returns normally, so the upload and mail step below
    ''' still runs after a failed export.
    ''' </summary>
    Private Sub AutoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoButton.Click
        OkButton.Enabled = False

        GetDatabaseFile()

        ExecuteSQL()

        ' The send buttons stay disabled during the send because EmailButton_Click calls DoEvents,
        ' which would otherwise let a second click start another send.
        TransferButton.Enabled = False
        EmailButton.Enabled = False

        'Email
        '=====
        EmailButton_Click()

        TransferButton.Enabled = True
        EmailButton.Enabled = True

        OkButton.Enabled = True

    End Sub

    ''' <summary>
    ''' Cancelling the dialog yields an empty FileName, which clears PathTextBox, and ExecuteSQL
    ''' then refuses to run.
    ''' </summary>
    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "Zip File *.zip|*.zip"
        SaveFileDialog1.ShowDialog()

        Dim FileName As String
        FileName = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()

        PathTextBox.Text = FileName
    End Sub

    ''' <summary>
    ''' Opens the default mail handler with the current path text placed after "mailto:".
    ''' </summary>
    Private Sub EmailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailButton.Click
        Dim FileName As String
        FileName = "mailto:" & PathTextBox.Text
        System.Diagnostics.Process.Start(FileName)
    End Sub

    ''' <summary>
    ''' Reuses the parameterless EmailButton_Click overload, so a transfer performs the same upload
    ''' and mail.
    ''' </summary>
    Private Sub TransferButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferButton.Click
        EmailButton_Click()
    End Sub

    'Upload file
    Private Sub Upload_Action(ByVal i As Integer, ByVal Count As Integer) Handles Upload.Progress
        ' Converts progress to a percentage; for example, i = 3 and Count = 12 gives 25. With
        ' Count = 0 the division is not finite and CInt throws.
        ResultLabel.Text = AppHelper.Translate("Upload ... {0}") _
                                          .Replace("{0}", CInt((i / Count) * 100).ToString())
    End Sub

    Private Sub GetDatabaseFile()

        Dim FolderName As String
        Dim FileName As String
        Dim Tag As String

        'get temp path
        FolderName = Path.GetTempPath()

        'tmp file name
        Tag = My.Resources.Language.CompanyName().ToString

        ' For example, a company value of "My Site (A)" becomes "export_my_site_(a_". Only spaces,
        ' double quotes and ")" are replaced, so "(" is kept. A "_dd_MM_yyyy" date and ".zip" are
        ' appended after this.
        FileName = "Export " & Utils.GetItem(Tag)
        FileName = FileName.ToLower().Replace(" ", "_")
        FileName = FileName.Replace("""", "_")
        FileName = FileName.Replace(")", "_")

        'Add date when export
        FileName = FileName & "_" & Format(Today, "dd_MM_yyyy")
        FolderName = FolderName & FileName & ".zip"

        PathTextBox.Text = FolderName

    End Sub

    Private Sub ExecuteSQL()

        ' The export cannot run without a target path, because every file it writes or deletes is
        ' derived from this text.
        If PathTextBox.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Please choose a file name", _
                   MsgBoxStyle.Exclamation, "Information", New String() {})
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim Sql As String

        ' Marks edit-history rows that are still status A and were created before today as C. The
        ' statement runs outside the Try, so an error here is not caught by this method's handler.
        Sql = "update projects.layer_edit_history set status = 'C' where status = 'A' and creation_date<'" & _
              Today.ToString("yyyy-MM-dd") & "'"
        Utils.ExecuteQuery(Sql)

        ' The first step rewrites the path so that spaces become underscores only in the last
        ' segment, e.g. C:\My Docs\a b.zip becomes C:\My Docs\a_b.zip. A path with no backslash
        ' makes Substring throw, and the Catch below reports it.
        Try

            Dim WorkingPath As String = String.Empty

            'folder for sql file
            PathTextBox.Text = PathTextBox.Text.Substring(0, PathTextBox.Text.LastIndexOf("\")) & _
                            PathTextBox.Text.Substring(PathTextBox.Text.LastIndexOf("\")).Replace(" ", "_")

            ' A server type other than these two leaves WorkingPath empty, so the script is read
            ' from \scripts\Export.sql at the root of the current drive.
            Select Case AppHelper.Settings.SERVER_TYPE

                Case ServerTypeEnum.PostgreSQL_8
                    WorkingPath = Application.StartupPath & "\Export8"

                Case ServerTypeEnum.PostgreSQL_9
                    WorkingPath = Application.StartupPath & "\Export9"

            End Select

            Dim FileName As String

            FileName = WorkingPath & "\scripts\Export.sql"
            Dim sr As New StreamReader(FileName)
            Dim Script As String

            Using sr
                Script = sr.ReadToEnd()
                sr.Close()
                sr.Dispose()
            End Using

            'replace variable
            Script = Script.Replace("%path_file%", WorkingPath)
            Script = Script.Replace("%owner_db%", AppHelper.Settings.POSTGRES_USER)
            Script = Script.Replace("%base%", AppHelper.Settings.POSTGRES_PASSWORD)
            Script = Script.Replace("%host%", AppHelper.Settings.SERVER)
            Script = Script.Replace("%port%", AppHelper.Settings.PORT)
            ' %folder% receives the quoted zip path with ".zip" removed; that file is what gets
            ' zipped and deleted below. Replace removes every ".zip" in the path, not just the
            ' extension.
            Script = Script.Replace("%folder%", """" & PathTextBox.Text.Replace(".zip", "") & """")

            'create sql file
            FileName = AppHelper.Settings.POSTGRES_FOLDER & "\Export.sql"
            ' FileName now names the generated script, which is executed and later deleted.
            Dim sw As New StreamWriter(FileName)
            Using sw
                sw.Write(Script)
                sw.Close()
                sw.Dispose()
            End Using

            'execute process
            Dim psi As New ProcessStartInfo
            psi.FileName = FileName
            ' Environment variables set on ProcessStartInfo are only applied when UseShellExecute
            ' is False.
            psi.UseShellExecute = False
            psi.WorkingDirectory = WorkingPath
            ' PostgreSQL client tools read PGPASSWORD from the environment. The value is
            ' overwritten instead of added when the key already exists, because Add throws on a
            ' duplicate key.
            If psi.EnvironmentVariables("PGPASSWORD") Is Nothing Then
                psi.EnvironmentVariables.Add("PGPASSWORD", AppHelper.Settings.POSTGRES_PASSWORD)
            Else
                psi.EnvironmentVariables("PGPASSWORD") = AppHelper.Settings.POSTGRES_PASSWORD
            End If

            Dim exportProcess As Process
            exportProcess = Process.Start(psi)
            ' Blocks until the script ends, so that the output file is complete before it is
            ' zipped.
            exportProcess.WaitForExit()

            'Remove previous ZIP file if exist
            If IO.File.Exists(PathTextBox.Text) Then
                IO.File.Delete(PathTextBox.Text)
            End If

            'Create ZIP file
            Using zip As New ZipFile(PathTextBox.Text)
                ' An empty directory argument puts the dump at the root of the archive.
                zip.AddFile(PathTextBox.Text.Replace(".zip", ""), String.Empty)
                zip.Save()
                zip.Dispose()
            End Using

            'delete SQL file
            File.Delete(PathTextBox.Text.Replace(".zip", ""))
            File.Delete(FileName)

            Me.Cursor = Cursors.Arrow

            AppHelper.ShowFormattedMessage("Export in progress ... completed", _
                    MsgBoxStyle.Information, "Information", New String() {})

            ' The send controls are revealed only after a successful export.
            TransferLabel.Visible = True
            EmailLabel.Visible = True
            TransferButton.Visible = True
            EmailButton.Visible = True

        Catch ex As Exception

            Me.Cursor = Cursors.Arrow

            AppHelper.ShowFormattedMessage("Error when try to export database " & ex.Message, _
                   MsgBoxStyle.Critical, "Information", New String() {})

        End Try

    End Sub

    'Send email
    Private Function SendMail(ByVal EmailSender As String, ByVal NameSender As String, ByVal Recepients As String, _
                              ByVal Subject As String, ByVal Body As String) As String

        'Provide the sender's email address and desired  display name
        Dim sender As New MailAddress(EmailSender, NameSender)

        ' An empty Result means the mail was sent; otherwise it holds the exception message, and
        ' callers test for String.Empty.
        Dim Result As String

        Dim Smtp_Server As String = "smtp.gmail.com"
        Dim Smtp_User As String = "<smtp-user>"
        Dim Smtp_Password As String = "<smtp-password>"

        Dim msg As New MailMessage()
        Dim smt As New SmtpClient()

        Me.Cursor = Cursors.WaitCursor

        Try
            'smtp settings
            smt.Host = Smtp_Server
            ' Port 587 with EnableSsl makes SmtpClient upgrade the connection with STARTTLS.
            smt.Port = 587

            smt.UseDefaultCredentials = False
            smt.EnableSsl = True
            smt.Credentials = New Net.NetworkCredential(Smtp_User, Smtp_Password)

            msg.From = sender
            'Add recepients
            For i As Integer = 0 To Recepients.Split(",").Length - 1
                ' Each comma-separated piece is parsed as one address, so the "Name<address>" form
                ' is accepted. An empty piece throws, and the Catch returns that error as Result.
                msg.To.Add(Recepients.Split(",")(i))
            Next

            msg.Subject = Subject
            msg.IsBodyHtml = False
            msg.Body = Body

            smt.Send(msg)

            Result = String.Empty

        Catch ex As Exception

            Result = ex.Message

        End Try

        Me.Cursor = Cursors.Arrow

        Return Result
    End Function

    ''' <summary>
    ''' The function's return value is the string from UploadFile, and the caller treats an empty
    ''' string as success. Upload is assigned to the field so its Progress events reach
    ''' Upload_Action, and it is cleared afterwards.
    ''' </summary>
    Private Function EmptyDatabase() As String

        Upload = New FileUploader()
        EmptyDatabase = Upload.UploadFile(PathTextBox.Text)
        Upload = Nothing

    End Function

    Private Sub EmailButton_Click()

        ' Takes the text after the last backslash; if there is none, LastIndexOf gives -1, so the
        ' whole path is used.
        Dim FileName As String = PathTextBox.Text.Substring(PathTextBox.Text.LastIndexOf("\") + 1)

        ResultLabel.Visible = True
        ' Lets the label paint before the blocking upload starts.
        Application.DoEvents()

        Dim Mail, Subject, Body, Result As String

        Me.Cursor = Cursors.WaitCursor

        'Nom du projet 
        Dim Tag As String


        Tag = My.Resources.Language.DisplayName().ToString

        Mail = Utils.GetItem(Tag)
        ' Adds a leading comma so the value can be appended to the fixed recipient list; an empty
        ' value leaves that list unchanged.
        If Mail <> String.Empty Then
            Mail = "," & Mail
        End If

        'Nom de la société

        Tag = My.Resources.Language.CompanyName().ToString

        ' The company value serves both as the sender's display name and inside the subject.
        Subject = Utils.GetItem(Tag)

        Result = EmptyDatabase()

        ResultLabel.Visible = False
        Me.Cursor = Cursors.Arrow

        ' The mail is sent only when the upload returned an empty string.
        If Result = String.Empty Then
            Body = "Please find herein attached file for the import data." & vbCrLf & vbCrLf & _
                   "Mobile device synchronization file " & FileName
            Result = SendMail("noreply@sync.example", Subject, _
                              "Support<support@sync.example>," & _
                              "operations@sync.example," & _
                              "export@sync.example" & Mail, _
                              "IPGMS " & Subject & " Export Synchronization File " & Today.ToShortDateString(), _
                              Body)
            If Result = String.Empty Then
                AppHelper.ShowFormattedMessage("File sent", MsgBoxStyle.Information, "Export", New String() {})
            Else
                AppHelper.ShowFormattedMessage("Can not send the file " & Result, MsgBoxStyle.Exclamation, "Export", New String() {})
            End If
        Else
            AppHelper.ShowFormattedMessage("Can not send the file " & Result & StringTable.Resolve(-1070315223), MsgBoxStyle.Exclamation, "Export", New String() {})
        End If

    End Sub

End Class
