''' <summary>
''' Edit form for table E407 that works through base-class events: it fills two combo boxes, keeps
''' the second one linked to the first through AppHelper.ReloadLinkedCombo, and sets the number
''' field on new and inserted records.
''' </summary>
Public Class RecordEditForm8

    Sub New()
        MyBase.New()

        InitializeComponent()

        TableName = "E407"
    End Sub

    Private Sub RecordEditForm8_InsertModifyData(ByVal Insert As Boolean) Handles MyClass.OnInsertModifyData
        If Insert Then
            ' On insert, the number comes from AppHelper.GetNextSequence for this form's table.
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(Me.TableName))
        End If
    End Sub

    Private Sub RecordEditForm8_LoadData() Handles MyClass.OnLoadData
        ' On load, the linked reload is driven by the value read through the second combo's Tag.
        AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "Status", rs.GetValue(ComboBoxEx2.Tag))
    End Sub

    Private Sub RecordEditForm8_NewData() Handles Me.OnNewData
        ' -1 is shown for a new record, and read-only keeps users from typing a number.
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
    End Sub

    Private Sub RecordEditForm8_SetControls() Handles MyClass.OnSetControls
        Me.ComboBoxEx1.LoadData("Cod_Fac")
        Me.ComboBoxEx2.LoadData("Desc_Ob")

    End Sub

    Private Sub RecordEditForm8_Translate(ByRef SetControl As System.Windows.Forms.Control) Handles MyClass.OnTranslate
        SetControl.Text = AppHelper.Translate(SetControl.Text)
    End Sub

    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged

        ' The reload is skipped while ChangeByCode is set.
        If Not ChangeByCode Then
            ' The cast requires the selected item to be an ItemObject, and its Data drives the
            ' reload.
            AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "Status", CType(ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject).Data)
        End If
    End Sub
End Class
