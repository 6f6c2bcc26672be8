Imports Digital
Imports Digital.ApplicationData

Partial Public Class DataEntryForm4
    Inherits Digital.Forms.FrmBase

#Region " Declare "

    Private WithEvents StatusLabel As Label
    Private WithEvents TypeLabel As Label
    Private WithEvents CategoryLabel As Label

#End Region

#Region " Modules "

    ''' <summary>
    ''' FrmBase raises this once for each control to translate; the control's Text is replaced by
    ''' its translation in place.
    ''' </summary>
    Private Sub TranslateControlText(ByRef e As Control) Handles Me.OnTranslate

        e.Text = AppHelper.Translate(e.Text)

    End Sub

    ''' <summary>
    ''' _currentCode is filled only by the CurrentCode setter. When it is set, the incoming filter
    ''' is replaced, not extended, by a resolved prefix followed by that code; when it is empty, the
    ''' filter passes through unchanged.
    ''' </summary>
    Private Sub AppendFilterPrefix(ByRef e As String) Handles Me.OnCustomInit

        If _currentCode <> String.Empty Then e = StringTable.Resolve(-1070120016) & _currentCode

    End Sub

    ''' <summary>
    ''' Runs before an insert or update is written. It copies values from rows looked up through the
    ''' two dropdowns into fields of the current record.
    ''' </summary>
    Private Sub SaveRecordValues(ByVal Insert As Boolean) Handles Me.OnInsertModifyData

        ' A new record takes its number from the table's sequence here. This replaces the -1 set
        ' by ResetToNewRecord, while an update keeps its number.
        If Insert Then NumberBox03.Value = AppHelper.GetNextSequence(TableName)

        Dim db As New Digital.Database.DBase
        db.Start(DbEnv)
        db.FillSchema = False
        ' Both DropDown54 and DropDown55 need a selected item, because reading Data through a
        ' Nothing item throws before anything is saved.
        Dim Sel As String = CType(DropDown54.SelectedItem, Digital.Controls.ItemObject).Data
        Dim sqlText As String = StringTable.Resolve(-1070120018) & Sel
        db.SQL(sqlText)
        ' Each lookup reads the same three source columns from its first row. The DropDown54
        ' lookup fills one set of three record fields, and the DropDown55 lookup below fills a
        ' different set.
        rs.SetValue(StringTable.Resolve(-1070154929), db.GetValue(StringTable.Resolve(-1070180115)))
        rs.SetValue(StringTable.Resolve(-1070119956), db.GetValue(StringTable.Resolve(-1070158577)))
        rs.SetValue(StringTable.Resolve(-1070120432), db.GetValue(StringTable.Resolve(-1070161161)))
        Sel = CType(DropDown55.SelectedItem, Digital.Controls.ItemObject).Data
        sqlText = StringTable.Resolve(-1070120018) & Sel
        db.SQL(sqlText)
        rs.SetValue(StringTable.Resolve(-1070120434), db.GetValue(StringTable.Resolve(-1070180115)))
        rs.SetValue(StringTable.Resolve(-1070120385), db.GetValue(StringTable.Resolve(-1070158577)))
        rs.SetValue(StringTable.Resolve(-1070120413), db.GetValue(StringTable.Resolve(-1070161161)))

        db.CloseDb()
        db = Nothing

    End Sub

    ''' <summary>
    ''' Handles both loading and updating, so the screen is rebuilt from the current recordset after
    ''' every save as well.
    ''' </summary>
    Private Sub LoadRecord() Handles Me.OnLoadData, Me.OnUpdateData

        Dim db As New Digital.Database.DBase

        Cursor = Cursors.WaitCursor
        db.Start(DbEnv)
        db.FillSchema = False

        ' These stay disabled while viewing. ResetToNewRecord and EnterEditMode turn them back on
        ' for editing.
        Me.Button53.Enabled = False
        SaveButton.Enabled = False

        If rs.Rows > 0 Then

            ' Each dropdown is loaded with only the item matching the stored value and then
            ' selects it. DropDown56 and DropDown57 pass the stored value through CIntEx for the
            ' filter, but select by the raw value.
            Me.DropDown55.LoadData(StringTable.Resolve(-1070120367) & rs.GetValue(StringTable.Resolve(-1070106492)))
            Me.DropDown55.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070106492)))
            Me.DropDown54.LoadData(StringTable.Resolve(-1070120367) & rs.GetValue(StringTable.Resolve(-1070106403)))
            Me.DropDown54.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070106403)))

            Me.DropDown56.LoadData(StringTable.Resolve(-1070120367) & Digital.Utils.Utils.CIntEx(rs.GetValue(StringTable.Resolve(-1070105683))))
            Me.DropDown56.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070105683)))
            Me.DropDown57.LoadData(StringTable.Resolve(-1070120367) & Digital.Utils.Utils.CIntEx(rs.GetValue(StringTable.Resolve(-1070119537))))
            Me.DropDown57.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070119537)))

            ' With no stored file name, the picture is cleared and hidden so the previous record's
            ' image does not remain on screen.
            If rs.GetValue(StringTable.Resolve(-1070119697)) <> String.Empty Then
                Dim path As String = StringTable.Resolve(-1070176594) & rs.GetValue(StringTable.Resolve(-1070119697))
                PictureBox43.ImageLocation = AppHelper.Settings.DataFolder & path
                PictureBox43.Visible = True
            Else
                PictureBox43.ImageLocation = String.Empty
                PictureBox43.Visible = False
            End If

            ' Every list query is keyed by the same record field. Each db.SQL call replaces the
            ' previous result, so each list takes its table before the next query runs.
            Dim SqlText As String = StringTable.Resolve(-1070120292) & rs.GetValue(StringTable.Resolve(-1070170979))
            db.SQL(SqlText)
            Me.MainList.DataSource(db.GetDataTable)

            SqlText = StringTable.Resolve(-1070117446) & rs.GetValue(StringTable.Resolve(-1070170979))
            db.SQL(SqlText)
            Me.DetailList.DataSource(db.GetDataTable)

            ' The SubList query joins four parts, each with a translated label and the record key.
            ' A further resolved clause is appended only when the server is not SQLite.
            SqlText = StringTable.Resolve(-1070117773) & AppHelper.Translate(StringTable.Resolve(-1070117657)) & StringTable.Resolve(-1070117100) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070116903)
            SqlText &= StringTable.Resolve(-1070117773) & AppHelper.Translate(StringTable.Resolve(-1070165867)) & StringTable.Resolve(-1070116917) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070116903)
            SqlText &= StringTable.Resolve(-1070117773) & AppHelper.Translate(StringTable.Resolve(-1070120136)) & StringTable.Resolve(-1070117225) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070116903)
            SqlText &= StringTable.Resolve(-1070118582) & AppHelper.Translate(StringTable.Resolve(-1070118457)) & StringTable.Resolve(-1070118431) & rs.GetValue(StringTable.Resolve(-1070170979))
            If AppHelper.Settings.ServerType <> ServerTypeEnum.SQLite Then SqlText &= StringTable.Resolve(-1070118792)
            db.SQL(SqlText)
            Me.SubList.DataSource(db.GetDataTable)

            SqlText = StringTable.Resolve(-1070118751) & rs.GetValue(StringTable.Resolve(-1070170979))
            db.SQL(SqlText)
            Me.HistoryList.DataSource(db.GetDataTable)

        End If

        db.CloseDb()
        db = Nothing

        ' After any load, EditButton is usable only when a record is present.
        EditButton.Enabled = rs.Rows > 0
        Cursor = Cursors.Arrow

    End Sub

    Private Sub ResetToNewRecord() Handles Me.OnNewData

        ' -1 marks a record that is not yet numbered until SaveRecordValues assigns the sequence
        ' value on insert.
        NumberBox03.Value = -1
        NumberBox03.ReadOnly = True
        Me.Button53.Enabled = True
        EditButton.Enabled = False
        SaveButton.Enabled = True
        ' The file name box is read-only, so its text can only come from the browse button.
        TextBox42.ReadOnly = True

    End Sub

    Private Sub DisableEditButton() Handles Me.OnPrepareToFind

        EditButton.Enabled = False

    End Sub

    Private Sub EnterEditMode() Handles Me.OnPrepareToModify

        Me.Button53.Enabled = True
        SaveButton.Enabled = True
        EditButton.Enabled = False
        TextBox42.ReadOnly = True

    End Sub

    Private Sub InitializeOptions() Handles Me.OnSetControls

        ' ComboBox23 and ComboBox26 each start with an empty item, so no choice can be left
        ' selected. SelectComboItemByData later matches ComboBox23 items by their Data.
        ComboBox23.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        ComboBox23.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118024)), StringTable.Resolve(-1070176520)))
        ComboBox23.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118026)), StringTable.Resolve(-1070176528)))
        ComboBox23.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118044)), StringTable.Resolve(-1070193618)))
        ComboBox26.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        ComboBox26.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118006)), StringTable.Resolve(-1070178300)))
        ComboBox26.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070169683)), StringTable.Resolve(-1070178032)))
        CategoryCombo.LoadData(StringTable.Resolve(-1070117960))
        ComboBox30.LoadData(StringTable.Resolve(-1070117894))
        StatusCombo.LoadData(StringTable.Resolve(-1070118337))
        TypeCombo.LoadData(StringTable.Resolve(-1070118282))
        Dim flr As String = StringTable.Resolve(-1070118226)
        ' The lookup result is kept in the Tag and passed to the import dialog as its connection
        ' type. The import button is shown only when that result is not empty.
        CancelButton.Tag = Digital.Utils.Utils.GetItem(flr)
        If CancelButton.Tag <> String.Empty Then
            CancelButton.Visible = True
        End If
        ' SaveButton is made visible only when the current user equals one resolved name.
        If AppHelper.Settings.CurrentUser = StringTable.Resolve(-1070115555) Then
            Me.SaveButton.Visible = True
        End If

    End Sub

#End Region

End Class
