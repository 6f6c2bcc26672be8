Public Class RecordEntryForm

    Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

        TableName = StringTable.Resolve(-1070085735)

    End Sub



    Private Sub WhenInsModif(ByVal CodCommDatore As Boolean) Handles Me.OnInsertModifyData
        If CodCommDatore Then
            ' Only when the flag is True, replaces it with the table's next sequence number.
            NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    Private Sub WhenNew() Handles Me.OnNewData

        ' New records show placeholder -1, read-only so the code is never typed by hand.
        NumberBox1.Value = "-1"
        NumberBox1.ReadOnly = True

    End Sub

 
    Private Sub WhenTranslate(ByRef ctrlFill As Control) Handles Me.OnTranslate

        ctrlFill.Text = AppHelper.Translate(ctrlFill.Text)

    End Sub

End Class
