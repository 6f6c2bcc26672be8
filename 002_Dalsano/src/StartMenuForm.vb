Imports System.IO

Public Class StartMenuForm
    Private Sub Translate(ByRef oCtl As Control) Handles MyBase.OnTranslate
        oCtl.Text = AppHelper.Translate(oCtl.Text)
    End Sub

    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        ' The file name comes from the clicked button's Tag and is resolved against the
        ' application folder, not the current directory. A control without a Tag fails here.
        Dim ExePath As String = Application.StartupPath & "\" & sender.Tag.ToString
        StartModule(ExePath)
    End Sub

    Private Sub StartModule(ByVal ExePath As String)
        'Verifico se il file eseguibile esiste
        If File.Exists(ExePath) = True Then
            ' Exists only confirms the path, so start failures still reach the catch.
            Try
                'Se esiste ed e' raggiungibile lo avvio 
                Process.Start(ExePath)
            Catch ex As Exception
                'Se e' in uso mi notifica l'errore 
                AppHelper.ShowFormattedMessage("Errore nell'avvio della stampa : " & ex.Message, MsgBoxStyle.Critical, Me.Text)
            End Try
        Else
            'Se il file non esiste mi notifica l'errore 
            AppHelper.ShowFormattedMessage("Impossibile trovare il programma richiesto", MsgBoxStyle.Critical, "Avvio Registrazione")
        End If
    End Sub
End Class
