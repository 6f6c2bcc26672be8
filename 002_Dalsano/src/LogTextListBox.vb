Imports Ionic.Zip

''' <summary>
''' Makes a backup of the database file (AppHelper.Settings._databasePath) in the backup folder
''' and writes each step into the given ListBox: CopyDatabase copies the file, CompressBackup zips
''' the copy (as BackupForm zips its dump), FinishBackup removes the unzipped copy.
''' </summary>
Public Class LogTextListBox

    Private _Box As ListBox
    Private _CopyFile As String
    Private _ZipFile As String

    Public Sub New(ByVal Box As ListBox)
        _Box = Box
    End Sub

    Private Sub Log(ByVal S As String)
        _Box.Items.Add(S)
        Application.DoEvents()
    End Sub

    Public Sub CopyDatabase()
        Dim Source As String = AppHelper.Settings._databasePath
        _CopyFile = Nothing
        If Source = String.Empty OrElse Not IO.File.Exists(Source) Then
            Log("Backup: database file not found " & Source)
            Exit Sub
        End If
        _CopyFile = IO.Path.Combine(AppHelper.Settings._backupFolder, IO.Path.GetFileNameWithoutExtension(Source) & "_" & Now.ToString("yyyyMMdd_HHmmss") & IO.Path.GetExtension(Source))
        IO.File.Copy(Source, _CopyFile, True)
        Log("Backup: copied to " & _CopyFile)
    End Sub

    Public Sub CompressBackup()
        If _CopyFile Is Nothing Then Exit Sub
        _ZipFile = _CopyFile & ".zip"
        If IO.File.Exists(_ZipFile) Then IO.File.Delete(_ZipFile)
        Using zip As New ZipFile(_ZipFile)
            zip.AddFile(_CopyFile, String.Empty)
            zip.Save()
        End Using
        Log("Backup: compressed to " & _ZipFile)
    End Sub

    Public Sub FinishBackup()
        If _CopyFile Is Nothing Then Exit Sub
        If _ZipFile IsNot Nothing AndAlso IO.File.Exists(_ZipFile) Then
            IO.File.Delete(_CopyFile)
            Log("Backup: finished " & _ZipFile)
        Else
            Log("Backup: finished " & _CopyFile)
        End If
    End Sub

End Class
