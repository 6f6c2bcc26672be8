Public Class KeyFieldEntryForm
    Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent()

        Me.TableName = "tipi_indirizzi"
    End Sub
    ''' <summary>
    ''' Replaces each caption the base form passes with its translation.
    ''' </summary>
    Private Sub KeyFieldEntryForm_OnTranslate(ByRef oSender As System.Windows.Forms.Control) Handles Me.OnTranslate
        oSender.Text = AppHelper.Translate(oSender.Text)
    End Sub

End Class
