''' <summary>
''' After a yes/no confirmation, the export button has the application's translator create a
''' temporary file, shows a message naming a path built from the settings directory, then opens that
''' directory; control captions go through the translator when the base form raises its translate
''' event.
''' </summary>
Public Class ExportForm
    Inherits Digital.Forms.FrmBase

#Region " Web Form Designer Generated Code "

    'Codice generato da Progettazione Windows Form.

    Private Sub TranslateControlText(ByRef Ctl As Windows.Forms.Control) _
        Handles MyBase.OnTranslate

        Ctl.Text = AppHelper.Translate(Ctl.Text)

    End Sub

#End Region

#Region "Declarations"

#End Region

#Region "Initialization"

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
        TableName = "997"
    End Sub


#End Region

    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click

        Export()


    End Sub

    Private Sub Export()
        ' Answering No returns before any file is created or folder opened.
        If MsgBox("Conferma creazione PDF ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Sezione 5 - Legislazione d'interesse") = MsgBoxResult.No Then Exit Sub

        AppHelper.Translator.CreateTmp()

        MsgBox("Rapporto creato in tmp." & AppHelper.Settings.Dir & ".pdf", MsgBoxStyle.Information, "Sezione 5 - Legislazione d'interesse")
        ' The folder opens only after the message box is dismissed.
        Process.Start(AppHelper.Settings.Dir)

    End Sub
End Class
