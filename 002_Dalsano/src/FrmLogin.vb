' Login dialog that checks a username and password and, when more than one database is configured,
' lets the user pick which one to use. On load it builds the control list, translates the form,
' adjusts the font for non-96 DPI, and shows the assembly version. In multi-database mode it fills
' DbBox with database names and restores the choice saved in logindb.LOL. OK validates the inputs,
' switches to the chosen database, and asks Settings.Possosinronizzare to authorize the user. On
' close the selected name is written back to that file so the next load can restore it.
Imports Digital
Public Class FrmLogin

    'Variabile
    'Lista dei controlli del form
    Dim mylistcontrol As New List(Of Control)

    Private Sub FrmLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The selection is saved only in multi-database mode, the same condition under which the
        ' load handler reads it back.
        If Settings.DB_n > 1 Then
            'SALVO il database su cui si è connesso
            Using SW As New System.IO.StreamWriter(Settings.settingsDIR + "logindb.LOL")
                SW.WriteLine(DbBox.Text)
                SW.Close()
                SW.Dispose()
            End Using
        End If
    End Sub

#Region "Procedure"

    ''' <summary>
    ''' Caricamento del form di accesso
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Ottengo la lista dei controlli per la variabile 
        Digital.Utils.Utils.CreateControlsList(Me, mylistcontrol)
        'Personalizzo Form
        TranslateForm(Me)

        'imposto il font
        If ApplicationData.CurrentDPI <> "96x96" Then
            MyClass.Font = ApplicationData.AppFont.GetFont(Me)
        End If

        'Visualizzo versione
        Me.VersionLabel.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString + "." + System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString + "." + System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Build.ToString

        If Settings.DB_n > 1 Then 'aggiungo il nome di tutti i db presenti
            For Each dr As DataRow In Settings.lista_database.Rows
                DbBox.Items.Add(dr.Item(StringTable.Resolve(-1070177050)))
            Next
            ' Selecting the first entry gives DbBox.Text a default when no saved choice exists.
            DbBox.SelectedIndex = 0
            DbBox.Visible = True
            Settings.usa_DB = True
            If System.IO.File.Exists(Settings.settingsDIR + "logindb.LOL") Then
                Dim STR_db As String = String.Empty
                Using SR As New System.IO.StreamReader(Settings.settingsDIR + "logindb.LOL")
                    STR_db = SR.ReadLine
                    SR.Close()
                    SR.Dispose()
                End Using
                If STR_db <> String.Empty Then
                    ' FindString matches by case-insensitive prefix, so the first item starting
                    ' with the saved text is chosen; if none matches it returns -1 and the combo
                    ' ends up with no selection.
                    DbBox.SelectedIndex = DbBox.FindString(STR_db)
                End If
            End If
        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If VerificaAccesso() Then
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click, CloseButton.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Restores the normal cursor, clears the status label and shows the message as an exclamation
    ''' box titled ATTENZIONE.
    ''' </summary>
    Private Sub GestioneErrori(ByVal STR As String)
        Cursor.Current = Cursors.Arrow
        MsgLabel.Text = String.Empty
        ShowFormattedMessage(STR, MsgBoxStyle.Exclamation, "ATTENZIONE", New String() {})
    End Sub

    ''' <summary>
    ''' Controllo della validità dell'utente
    ''' </summary>
    ''' <remarks></remarks>
    Private Function VerificaAccesso() As Boolean
        ' Select Case True tests the cases in order and runs only the first true one, so an empty
        ' username is reported before an empty password, and the login runs only when both are
        ' filled.
        Select Case True
            Case UsernameBox.Text = String.Empty
                MsgLabel.Text = Translate(StringTable.Resolve(-1070084052))
                UsernameBox.Focus()
                VerificaAccesso = False
            Case PasswordBox.Text = String.Empty
                MsgLabel.Text = Translate(StringTable.Resolve(-1070083970))
                PasswordBox.Focus()
                VerificaAccesso = False
            Case Else
                Cursor.Current = Cursors.WaitCursor
                MsgLabel.Text = Translate(StringTable.Resolve(-1070325184))
                ' DoEvents lets the wait cursor and status text repaint before the blocking
                ' credential check.
                Application.DoEvents()

                'ok accedo
                If DbBox.Visible = True Then 'Se sono in multiDB
                    ' The chosen database is set before the credentials are checked, so the check
                    ' runs after the switch.
                    Settings.scegliDB(DbBox.Text)
                End If
                ' The result comes straight from Possosinronizzare; False leaves the dialog open
                ' so the user can retry.
                VerificaAccesso = Settings.Possosinronizzare(Me.UsernameBox.Text, Me.PasswordBox.Text)
                Cursor.Current = Cursors.Arrow
                MsgLabel.Text = String.Empty

        End Select
    End Function

#End Region

End Class
