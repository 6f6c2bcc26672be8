' Searches records through a panel of filter controls and shows the matches in a grid. From the
' grid, one selected row can be opened in a detail form or a map form, and the grid's contents can
' be exported. InitForm opens the database, reads the code kept in codf and fills the lookup
' combos. Picking a group in ComboBox0 reloads the dependent combos for that code and group.
' FindButton builds one SQL query from every filled control in GroupBox1, and the connection
' opened in InitForm stays open until the form closes.
Imports System.Data
Imports Digital
Imports Digital.Forms
Imports Digital.Controls
Imports Digital.Utils
Imports Digital.Database

Public Class SearchForm
    Inherits FrmGraphics
    Private db As New DBase
    ''' <summary>
    ''' Set by InitForm and reused by ComboBox0's handler to filter the dependent lookups; stays
    ''' empty when InitForm exits early.
    ''' </summary>
    Private codf As String

    Private Sub SearchForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs before the database is closed; the column order saved here is reapplied by FillGrid
        ' after each search.
        AppHelper.SaveColumnOrder(Me, Grid)
        db.CloseDb()
        db = Nothing
    End Sub

    Private Sub SearchForm_OnTranslate(ByRef obj As Control) Handles Me.OnTranslate
        obj.Text = AppHelper.Translate(obj.Text)
    End Sub

    Private Sub SearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm()
    End Sub

    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click
        FillGrid()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        ' The local codf shadows the field, so opening a record leaves the form's code unchanged.
        Dim form As RecordDetailForm
        Dim codf As String
        If Grid.SelectedRows.Count = 1 Then
            form = New RecordDetailForm
            codf = CStr(Grid.SelectedRows(0).Cells("Data").Value)
            form.CurrentCode = codf
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), form, False)
        Else
            AppHelper.ShowFormattedMessage("Selezionare un solo cliente", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
        End If
    End Sub

    Private Sub MapButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapButton.Click
        Dim form As New CemeteryMapForm
        Dim codf As String
        If Grid.SelectedRows.Count = 1 Then
            codf = CStr(Grid.SelectedRows(0).Cells("Data").Value)
            ' The selected row's Data value becomes a lookup key, and GetItem's result is
            ' converted by CIntEx into the map form's SelectedCode.
            Dim key As String = "ACOD822='" & codf & "'"
            codf = Digital.Utils.Utils.GetItem(key)
            form.SelectedCode = Digital.Utils.Utils.CIntEx(codf)
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), form, True)
        Else
            AppHelper.ShowFormattedMessage("Selezionare un solo cliente", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
        End If
    End Sub

    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        ' Before the first search the grid has no source, so there is nothing to export.
        If Me.Grid.DataSource Is Nothing Then Exit Sub
        AppHelper.ExportDataTable(CType(Grid.DataSource, DataTable))
    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim item As ItemObject
        Dim grpc As String

        Cursor = Cursors.WaitCursor
        item = CType(ComboBox0.SelectedItem, ItemObject)
        grpc = item.Data
        ' An empty group, such as a blank first entry, clears the dependent combos instead of
        ' querying with an empty group code.
        If grpc <> String.Empty Then
            ComboBox1.LoadData("SELECT * FROM misc08 WHERE ACOD806='" & Replace(codf, "'", "''") & "' AND ACOD807='" & Replace(grpc, "'", "''") & "' ORDER BY TCOD2")
            ComboBox2.LoadData("SELECT * FROM misc09 WHERE ACOD806='" & Replace(codf, "'", "''") & "' AND ACOD807='" & Replace(grpc, "'", "''") & "' ORDER BY TCOD2")
            ComboBox3.LoadData("SELECT * FROM misc10 WHERE ACOD806='" & Replace(codf, "'", "''") & "' AND ACOD807='" & Replace(grpc, "'", "''") & "' ORDER BY TCOD2")
            ComboBox4.LoadData("SELECT * FROM misc11 WHERE ACOD806='" & Replace(codf, "'", "''") & "' AND ACOD807='" & Replace(grpc, "'", "''") & "' ORDER BY TCOD12")
            ' ComboBox6 is filtered by codf alone, not by the chosen group.
            ComboBox6.LoadData("SELECT * FROM misc06 WHERE ACOD806='" & Replace(codf, "'", "''") & "' ORDER BY TCOD2")
        Else
            ComboBox1.Items.Clear()
            ComboBox2.Items.Clear()
            ComboBox3.Items.Clear()
            ComboBox4.Items.Clear()
            ComboBox6.Items.Clear()
        End If
        Cursor = Cursors.Arrow
    End Sub

#Region "Private"

    Private Sub FillGrid()
        Dim sql As String, item As ItemObject
        Cursor.Current = Cursors.WaitCursor
        sql = "SELECT * FROM DTRGSOOR WHERE "
        For Each cntr As Control In GroupBox1.Controls
            ' Only combos with a Tag take part; the Tag is used directly as the column name in the
            ' condition.
            If TypeOf cntr Is Digital.Controls.ComboBoxEx And cntr.Tag <> String.Empty Then
                item = CType(CType(cntr, Digital.Controls.ComboBoxEx).SelectedItem, Digital.Controls.ItemObject)
                If Not item Is Nothing AndAlso item.Data <> String.Empty Then
                    ' Text codes are quoted with apostrophes doubled, so D'A becomes 'D''A'; other
                    ' codes are inserted unquoted as numbers.
                    If CType(cntr, Digital.Controls.ComboBoxEx).CodeDataType = Digital.Controls.ComboBoxEx.CodeDataTypeValues.Text Then
                        sql &= " " & cntr.Tag & "='" & Replace(item.Data, "'", "''") & "' AND "
                    Else
                        sql &= " " & cntr.Tag & "=" & item.Data & " AND "
                    End If
                End If
            End If
            ' InitForm empties the NumberBox text, so the number filter is only added once the
            ' user types a value.
            If TypeOf cntr Is Digital.Controls.NumberBox And cntr.Text <> String.Empty Then
                ' The number is still compared as a quoted string.
                sql &= " " & cntr.Tag & "='" & Replace(CStr(CType(cntr, Digital.Controls.NumberBox).Value), "'", "''") & "' AND "
            End If
            If TypeOf cntr Is TextBox And cntr.Text <> String.Empty Then
                ' Text boxes match anywhere in the column; for example, Tag NAME with text ab adds
                ' NAME LIKE '%ab%' AND.
                sql &= " " & cntr.Tag & " LIKE '%" & Replace(CType(cntr, TextBox).Text, "'", "''") & "%' AND "
            End If
        Next
        ' Every filter above ends in AND, so this final condition is always appended to close the
        ' WHERE clause, even when no filter is filled.
        item = CType(ComboBox7.SelectedItem, ItemObject)
        ' Only U, N and S add a usage condition. Any other choice adds an always-true condition.
        Select Case If(item Is Nothing, String.Empty, item.Data)
            Case "U"
                sql &= "DISCTUTENT='U'"
            Case "N"
                sql &= "DISCTUTENT='N'"
            Case "S"
                sql &= "DISCTUTENT='S'"
            Case Else
                sql &= "1=1"
        End Select

        sql &= " ORDER BY ANR822"
        db.FillSchema = False
        db.SQL(sql)
        ' Column order is restored after loading so it applies to the columns produced by the new
        ' result.
        AppHelper.LoadGridFromDatabase(Grid, db)
        AppHelper.RestoreColumnOrder(Me, Grid)
        ' The %1 placeholder is replaced after translation, so the translated text must keep it;
        ' db.Rows supplies the count.
        GraphicLabel2.Text = AppHelper.Translate("N° di Clienti %1").Replace("%1", CStr(db.Rows))
        Cursor.Current = Cursors.Arrow
    End Sub

    Private Sub InitForm()
        ' The connection stays open across searches and is closed only in FormClosed.
        db.Start(ApplicationData.DbEnv)

        For Each cntr As Control In GroupBox1.Controls
            If TypeOf cntr Is Digital.Controls.DateBox Then CType(cntr, Digital.Controls.DateBox).DateValue = String.Empty
            If TypeOf cntr Is Digital.Controls.NumberBox Then CType(cntr, Digital.Controls.NumberBox).Text = String.Empty
        Next

        Dim key As String = "Codice='" & AppHelper.Settings.cp & "'"
        codf = Digital.Utils.Utils.GetItem(key)
        ' Without a code none of the combos are loaded, and the form stays open with empty
        ' lookups.
        If codf = String.Empty Then
            AppHelper.ShowFormattedMessage("Non è presente alcun telegestore", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
            Exit Sub
        End If


        ComboBox0.LoadData("SELECT *,Text=ACOD822 FROM misc04 WHERE ACOD800='" & Replace(codf, "'", "''") & "' ORDER BY TCOD2")
        ComboBox5.LoadData("SELECT * FROM misc06 ORDER BY TCOD2")

        ' Each blank first entry has empty Data, which FillGrid treats as no filter; for ComboBox7
        ' it yields 1=1.
        ComboBox7.Items.Add(New ItemObject(String.Empty, String.Empty))
        ComboBox7.Items.Add(New ItemObject(AppHelper.Translate("Di Utenza"), "U"))
        ComboBox7.Items.Add(New ItemObject(AppHelper.Translate("Proprietario"), "N"))
        ComboBox7.Items.Add(New ItemObject(AppHelper.Translate("Utilizzatore"), "S"))
        ComboBox8.Items.Add(New ItemObject(String.Empty, String.Empty))
        ComboBox8.Items.Add(New ItemObject(AppHelper.Translate("Saldati"), "0"))
        ComboBox8.Items.Add(New ItemObject(AppHelper.Translate("Insoluti"), "1"))

        ' Setting the index raises SelectedIndexChanged, which loads the dependent combos for the
        ' first group.
        ComboBox0.SelectedIndex = 0
        ComboBox7.SelectedIndex = 0
        ComboBox8.SelectedIndex = 0
    End Sub

#End Region

End Class
