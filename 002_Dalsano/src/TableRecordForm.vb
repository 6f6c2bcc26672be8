''' <summary>
''' Edits records of the "IDCities" table through events raised by the base form: a new record shows
''' key -1, and the real key is drawn from the table's sequence when the insert/modify event reports
''' new data.
''' </summary>
Public Class TableRecordForm

    '#######################################
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        Me.TableName = "IDCities"

    End Sub
    '#######################################
    Private Sub SetNewCode(ByVal newData As Boolean) Handles MyBase.OnInsertModifyData
        ' Existing records keep their key; only new ones consume a sequence number.
        If newData Then
            Me.KeyNumberBox.Value = AppHelper.GetNextSequence(Me.TableName)
        End If
    End Sub
    '#######################################
    Private Sub SetNewData() Handles MyBase.OnNewData
        ' -1 is a placeholder until the key is assigned on insert.
        Me.KeyNumberBox.Value = -1
        Me.KeyNumberBox.ReadOnly = True
    End Sub
    '#######################################
    Private Sub Translate(ByRef ctrl As Control) Handles MyBase.OnTranslate
        ' Overwrites the caption with AppHelper's translation of it.
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub
    '#######################################

End Class
