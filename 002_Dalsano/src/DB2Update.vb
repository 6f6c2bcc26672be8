Imports Digital.Database

''' <summary>
''' Brings the current database (Digital.ApplicationData.DbEnv) up to a schema version, one step
''' per version. The step for version i is the script scripts\Update&lt;i&gt;.sql in the program
''' folder (the folder BackupForm reads its scripts from); its statements are separated by ';'. A
''' version without a script has nothing to change. Log gets each statement's result, TextLog the
''' progress lines that FrmUpdate also shows in its label.
''' </summary>
Public Class DB2Update

    Public Event Log(ByVal S As String)
    Public Event TextLog(ByVal S As String)

    Private _Errors As Integer

    Public Sub BeginUpdate()
        _Errors = 0
        RaiseEvent TextLog("Update started " & Now.ToString())
    End Sub

    Public Sub UpdateToVersion(ByVal Version As Integer)
        Dim FileName As String = IO.Path.Combine(IO.Path.Combine(Application.StartupPath, "scripts"), "Update" & Version.ToString() & ".sql")

        RaiseEvent TextLog("Version " & Version.ToString())
        If Not IO.File.Exists(FileName) Then
            RaiseEvent Log("Version " & Version.ToString() & ": nothing to update")
            Exit Sub
        End If

        Dim Db As New DBase
        Db.Start(Digital.ApplicationData.DbEnv)
        Db.FillSchema = False
        For Each Statement As String In IO.File.ReadAllText(FileName).Split(";"c)
            If Statement.Trim() = String.Empty Then Continue For
            Db.Execute(Statement)
            If Db.LastErrorMsg <> String.Empty Then
                _Errors += 1
                RaiseEvent Log("Error: " & Db.LastErrorMsg & " (" & Statement.Trim() & ")")
            Else
                RaiseEvent Log(Statement.Trim())
            End If
        Next
        Db.CloseDb()
    End Sub

    Public Sub EndUpdate()
        RaiseEvent TextLog("Update finished " & Now.ToString() & ", errors: " & _Errors.ToString())
    End Sub

End Class
