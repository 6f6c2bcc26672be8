' Form for running typed or loaded SQL against a database that is opened on Load and closed when
' the form closes. Each run shows its result in a grid, and Export works on the table kept by the
' last run. The SQL text box is made editable on Load only for administrators, but any user can
' fill it from a .sql file.
Imports Digital
Imports System.IO

Public Class QueryForm
    Private Db As New Database.DBase
    ''' <summary>
    ''' Result of the last Execute; Nothing until the first run and replaced on every run.
    ''' </summary>
    Private ResultTable As DataTable

#Region "Dichiarazione delle proprietà dei controlli"

#End Region

#Region "Metodi privati"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Called once per control, replacing its caption with the translated text.
    ''' </summary>
    Private Sub QueryForm_OnTranslate(ByRef Ctl As Control) Handles MyBase.OnTranslate
        Ctl.Text = AppHelper.Translate(Ctl.Text)
    End Sub

#End Region

#Region "Gestione delle proprietà dell'oggetto"

#End Region

#Region "Evento di creazione e distruzione del form"

    Private Sub QueryForm_FormClosed(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Db.CloseDb()
        Db = Nothing

    End Sub

    Private Sub QueryForm_Load(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles MyBase.Load

        ' The database must be started here before Execute can run any command.
        Db.Start(ApplicationData.DbEnv)

        ' Only administrators type SQL; the Load button still replaces the text for everyone.
        If AppHelper.Settings.Administrator Then
            TextBox1.ReadOnly = False
        End If

    End Sub

#End Region

#Region "Gestione degli eventi accessibili da altri Form"

#End Region

#Region "Gestione degli eventi sui singoli controlli attivi del form"

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Execute()
    End Sub

    Private Sub LoadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadButton.Click

        Dim O As New OpenFileDialog
        O.Title = "Carica file SQL"
        O.Filter = "Script SQL (*.sql)|*.sql"
        ' On Cancel the text box is left unchanged.
        If O.ShowDialog() = DialogResult.Cancel Then
            O.Dispose()
            Exit Sub
        End If

        ' The whole text box content is replaced by the file's text.
        Using SR As New StreamReader(O.FileName)
            TextBox1.Text = SR.ReadToEnd
            SR.Close()
            SR.Dispose()
        End Using
        O.Dispose()

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Export()
    End Sub

#End Region

#Region "Funzioni e procedure private"

    Private Sub Execute()

        Me.Cursor = Cursors.WaitCursor
        Dim CMD As String = TextBox1.Text
        Dim MyRow As DataRow

        ' Matches case-insensitively anywhere in the text, so "CREATE TABLE t(...)" runs as a
        ' command and yields a one-row message table instead of query rows.
        If CMD.ToLower.Contains("create table") Then

            Db.Execute(CMD)

            ResultTable = New DataTable
            ResultTable.Columns.Add("Messaggio", GetType(String))
            MyRow = ResultTable.NewRow
            MyRow(0) = AppHelper.Translate("Comando eseguito.")
            ResultTable.Rows.Add(MyRow)
            MsgLabel.Text = AppHelper.Translate("Comando eseguito.")
        Else

            Db.FillSchema = False
            Db.SQL(CMD)

            ResultTable = Db.GetDataTable

            ' The placeholder is replaced after translation, so translations must keep "%num%"; 3
            ' rows gives "3 righe tornate".
            MsgLabel.Text = AppHelper.Translate("%num% righe tornate").Replace("%num%", CStr(Db.Rows))

        End If

        Digital.Utils.Utils.FillGrid(Grid, ResultTable)

        MsgLabel.Visible = True
        ' Export becomes available once ResultTable holds a result.
        ExportButton.Enabled = True
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Export()
        AppHelper.ExportDataTable(ResultTable)
    End Sub

#End Region

End Class
