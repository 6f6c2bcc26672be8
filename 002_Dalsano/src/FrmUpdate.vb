' Runs a database upgrade once when the form is first shown and logs its progress. Activated calls
' the parameterless FrmUpdate_Load, which clears the log, runs UpdateDataBase and then enables OK.
' UpdateDataBase applies versions 1 through Version between BeginUpdate and EndUpdate, and copies
' and compresses a backup when BackupToSend is set. Update events add lines to LogBox, and the
' save button writes those lines to a text file. Version and BackupToSend are read at activation,
' so they must be set before the form is shown.
Imports Digital.Database

Public Class FrmUpdate


    Private WithEvents Upd As DB2Update
    Private WithEvents Tro As LogTextListBox
    Private _Connection As DBaseEnv
    Private _BackupToSend As Boolean

    Private _Version As Integer
    ''' <summary>
    ''' Stays False until the first activation, so the upgrade runs only once.
    ''' </summary>
    Private First As Boolean

#Region "Properties"
    Public Property Connection() As DBaseEnv
        Set(ByVal value As DBaseEnv)
            _Connection = value
        End Set
        Get
            Return _Connection
        End Get
    End Property
    Public Property BackupToSend() As Boolean
        Get
            Return _BackupToSend
        End Get
        Set(ByVal value As Boolean)
            _BackupToSend = value
        End Set
    End Property
    Public Property Version() As Integer
        Get
            Return _Version
        End Get
        Set(ByVal value As Integer)
            _Version = value
        End Set
    End Property
#End Region

#Region "Form Event Handlers"

    Private Sub FrmUpdate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Activated fires again each time the form regains focus.
        If First Then Exit Sub
        First = True
        FrmUpdate_Load()

    End Sub

    Private Sub FrmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs before Activated, so this text appears before the update starts.
        Me.Descr1.Text = Utils.St(71003).Replace("%VERSION%", _Version.ToString)

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

        Me.Close()

    End Sub

    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        Dim SaveTxt As New SaveFileDialog()
        SaveTxt.Filter = "txt files (*.txt)|*.txt"
        If SaveTxt.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            SaveTxt.Dispose()
            Exit Sub
        End If

        Dim Fn As String = SaveTxt.FileName
        Dim Li As String
        Dim Sr As New System.IO.StreamWriter(Fn)
        ' Each item is read as a String through the loop variable.
        For Each Li In Me.LogBox.Items
            Sr.WriteLine(Li)
        Next
        Sr.Close()
        Sr.Dispose()
        MsgBox("The log has been saved to " & Fn & ".", MsgBoxStyle.Information, "Save Log")

    End Sub
#End Region

#Region "UpDate Object Event Handlers"

    Private Sub Log(ByVal S As String) Handles Upd.Log

        Me.LogBox.Items.Add(S)

    End Sub

    Private Sub TextLog(ByVal S As String) Handles Upd.TextLog

        Me.LogBox.Items.Add(S)
        Me.MsgLabel.Text = S
        ' The update runs on the UI thread, so DoEvents lets the label repaint between steps.
        Application.DoEvents()

    End Sub

#End Region

#Region "Methods"

    Private Sub FrmUpdate_Load()

        ' Cursor
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' Log Start
        Me.LogBox.Items.Clear()
        UpdateDataBase()
        ' OK is enabled only after UpdateDataBase returns.
        Me.OkButton.Enabled = True

    End Sub

    Private Sub EnableSaveButton()
        Me.LogBox.Items.Add(Utils.St(71002))
        Me.SaveButton.Enabled = True
    End Sub

    Private Sub UpdateDataBase()

        ' Cursor
        Me.Cursor = Cursors.WaitCursor

        ' First Update
        Me.LogBox.Items.Clear()
        Me.MsgLabel.Visible = True
        Upd = New DB2Update()

        Dim i As Integer

        Upd.BeginUpdate()

        ' With Version 3, steps 1, 2 and 3 run in order; with 0 or less, only BeginUpdate and
        ' EndUpdate run.
        For i = 1 To _Version
            Upd.UpdateToVersion(i)
        Next

        ' CopyDBAse to Backup
        If _BackupToSend Then
            ' The backup runs before EndUpdate is called.
            Tro = New LogTextListBox(LogBox)
            Tro.CopyDatabase()
            Tro.CompressBackup()
            Tro.FinishBackup()
        End If

        Upd.EndUpdate()


        ' Result
        EnableSaveButton()
        Me.MsgLabel.Visible = False
        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

    
End Class
