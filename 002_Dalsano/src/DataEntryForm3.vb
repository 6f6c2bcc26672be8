''' <summary>
''' Data entry form for a table whose name is resolved in the constructor; new records show -1 in a
''' read-only number box, and on insert or modify the combo box text is stored in the record, while
''' inserts alone also take a sequence number.
''' </summary>
Public Class DataEntryForm3
    Public Sub New()
        ' Agregar una llamada a InitializeComponent
        InitializeComponent()
        'Asigne la tabla
        Me.TableName = StringTable.Resolve(-1070100005)
    End Sub

    Private Sub frmBaseFilial_OnInsertModifyData(ByVal insert As Boolean) Handles Me.OnInsertModifyData
        If insert Then
            ' The -1 placeholder from new data is replaced only here, so an edited record keeps
            ' its existing number.
            NumberBox1.Value = AppHelper.GetNextSequence(Me.TableName)
        End If
        RecordSet.SetValue(StringTable.Resolve(-1070120434), ComboBoxEx1.Text)

    End Sub
    Private Sub Frm300_OnNewData() Handles Me.OnNewData
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
    End Sub

    Private Sub Frm300_OnSetControls() Handles Me.OnSetControls
        Me.ComboBoxEx1.LoadData(StringTable.Resolve(-1070091531))
    End Sub


    Private Sub Frm300_OnTranslate(ByRef Control As System.Windows.Forms.Control) Handles Me.OnTranslate
        'Traducir
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub

End Class
