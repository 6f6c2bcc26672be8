Public Class LookupSelectionForm
    Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent()
        Me.TableName = "indirizzi"
    End Sub
    ''' <summary>
    ''' Each combo loads the table its Tag also names; change both together.
    ''' </summary>
    Private Sub LookupSelectionForm_OnSetControls() Handles Me.OnSetControls
        'Popolo le combo con codice e descrizione
        Me.ComboBoxEx1.LoadData("gruppi_indirizzi")
        Me.ComboBoxEx2.LoadData("indirizzi")
        Me.ComboBoxEx3.LoadData("tipo_indirizzi")
    End Sub

End Class
