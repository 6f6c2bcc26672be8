''' <summary>
''' Edits rows of the comment table through events raised by the FrmBase base. The base fills the
''' grid, combos and record fields, and the handlers here supply the grid data, combo queries,
''' defaults and translation. Changing ComboBoxEx1 reloads ComboBoxEx2 through
''' AppHelper.ReloadLinkedCombo.
''' </summary>
Public Class CodeEntryForm
    Inherits Digital.Forms.FrmBase

    Sub New()

        ' Для поддержки конструктора форм Windows Forms
        InitializeComponent()

        ' Для данной формы задаем наименование таблицы в базе
        TableName = "comment"

    End Sub
    Private Sub EnabledField(ByVal check As Boolean) Handles MyBase.OnInsertModifyData
        If check Then
            ' A true check gives the number field the next sequence value for the comment table.
            NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub
    Private Sub LoadRecord() Handles MyBase.OnLoadData
        ' The record's value for the field named in ComboBoxEx2.Tag is passed in, so the linked
        ' combo follows the loaded row.
        AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "id", rs.GetValue(ComboBoxEx2.Tag))
    End Sub
    ' Новая запись
    ' Значения по умолчанию
    ' Значения по умолчанию
    Private Sub NewData() Handles MyBase.OnNewData
        ' The number starts at -1 and stays read-only, so the user can't type one.
        NumberBox1.Value = -1
        NumberBox1.ReadOnly() = True

    End Sub
    Private Sub LoadDataGrid(ByRef d As DataTable) Handles MyBase.OnLoadGrid
        Dim rqe As New Digital.Database.DBase
        rqe.Start(Digital.ApplicationData.DbEnv)
        rqe.SQL("SELECT * FROM comment order by namer")
        ' The table is copied before CloseDb, so the result stands apart from the closed DBase
        ' object.
        d = rqe.GetDataTable.Copy
        rqe.CloseDb()
        rqe = Nothing

    End Sub
    Private Sub FillCombo() Handles MyBase.OnSetControls

        ComboBoxEx1.LoadData("select * from pltype order by id")
        ComboBoxEx2.LoadData("select * from commgrp order by id")

    End Sub

    Private Sub TranslateLabel(ByRef f As Windows.Forms.Control) Handles MyBase.OnTranslate
        f.Text = AppHelper.Translate(f.Text)
    End Sub
    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' When ChangeByCode is set, the selection change came from code and the reload is skipped.
        If Not ChangeByCode Then
            AppHelper.ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "id", CType(ComboBoxEx1.SelectedItem, Digital.Controls.ItemObject).Data)
        End If
    End Sub
End Class
