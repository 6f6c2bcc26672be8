Public Class ItemEditForm

  Public Sub New()

    ' Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

    ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
    TableName = "form215"
  End Sub
  ''' <summary>
  ''' Notifica che sono stati modificati determinati dati
  ''' </summary>
  ''' <param name="DataChanged">L'indice DataChanged è a True se sono stati modificati dei dati.</param>
  ''' <remarks>Gestisce in InsertModifyData()</remarks>
  Private Sub InsertModifyData(ByVal DataChanged As Boolean) Handles Me.OnInsertModifyData
    If DataChanged Then
      ' The number comes from the sequence kept for TableName.
      Me.NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
    End If
  End Sub

  ''' <summary>
  ''' Visualizza i campi dei selezionati
  ''' </summary>
  ''' <remarks>Gestisce in LoadData()</remarks>
  Private Sub LoadData() Handles Me.OnLoadData
    Dim oCmb1, oCmb2 As Digital.Controls.ComboBoxEx
    Dim oCmd As String

    oCmb1 = Me.ComboBoxEx1 'Table 10
    oCmb2 = Me.ComboBoxEx2
    oCmd = "Select Ind,Descrizione from fiscale"

    AppHelper.ReloadLinkedCombo(oCmb1, oCmb2, oCmd, rs.GetValue(Me.ComboBoxEx2.Tag))

    Me.ComboBoxEx2 = oCmb2
    Me.ComboBoxEx1 = oCmb1
  End Sub

  ''' <summary>
  ''' Crea un nuovo record
  ''' </summary>
  ''' <remarks>Gestisce in NewData()</remarks>
  Private Sub NewData() Handles Me.OnNewData
    ' -1 marks a record that has no number yet; the key is read-only because the next sequence
    ' number is assigned when data is saved.
    Me.NumberBox1.Value = -1
    Me.NumberBox1.ReadOnly = True
  End Sub

  ''' <summary>
  ''' Carica gli elenchi delle ComboBox
  ''' </summary>
  Private Sub SetControls() Handles Me.OnSetControls
    Me.ComboBoxEx1.LoadData("Select Ind,Stato from Table10 order by Stato")
    Me.ComboBoxEx2.LoadData("SELECT Ind,Descrizione from Fiscale")
  End Sub

  Private Shadows Sub Translate(ByRef e As System.Windows.Forms.Control) Handles Me.OnTranslate
    e.Text = AppHelper.Translate(e.Text)
  End Sub

  Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
    ' Reload only when ChangeByCode is False, so selections the form sets itself do not reload the
    ' second list.
    If Not ChangeByCode Then
      ' Assumes the selected item is an ItemObject; its Data value picks what the second list is
      ' reloaded with.
      AppHelper.ReloadLinkedCombo(Me.ComboBoxEx1, Me.ComboBoxEx2, "Select Ind,Descrizione from fiscale", CType(Me.ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject).Data)
    End If
  End Sub
End Class
