' A search form over tblProtocollo records. On load, InitializeForm opens the Database, collects
' the form's controls into CtrlList, clears the date boxes and fills the direction combo.
' SearchRecords then turns every filled control into a LIKE condition on the column named in its
' Tag and loads the results into Grid. The row buttons read the hidden Codice of the single
' selected row to open an entry form, a protocol list or a map, and the Excel button exports the
' grid's table without that column. SearchRecords depends on InitializeForm having run first.
Imports Digital.Controls
Imports Digital.Utils

Public Class RecordSearchForm4
    Private Database As New Digital.Database.DBase
    ''' <summary>
    ''' Each control raised through OnTranslate has its text replaced by the translated text.
    ''' </summary>
    Private Sub Translate(ByRef e As Control) Handles Me.OnTranslate
        e.Text = AppHelper.Translate(e.Text)
    End Sub
    Private Sub RecordSearchForm4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitializeForm()
    End Sub
    Private Sub OpenSheet(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocButton.Click
        ' Every row action needs exactly one selected row; none or several shows the same warning.
        If Me.Grid.SelectedRows.Count = 1 Then
            Dim id As String = CStr(Me.Grid.SelectedRows(0).Cells("Codice").Value)
            ' The form found by the name "Protocollo" is cast to ConcessionListForm and opened
            ' with this form and the selected code.
            Dim frm As ConcessionListForm = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), "Protocollo"), ConcessionListForm)
            frm.Open(Me, id)
        Else
            AppHelper.ShowFormattedMessage("Selezionare un protocollo", MsgBoxStyle.Exclamation, "", New String() {})
        End If
    End Sub
    Private Sub FindRecords(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindButton.Click
        SearchRecords()
    End Sub
    Private Sub OpenMap(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapButton.Click
        Dim frm As New CemeteryMapForm
        If Me.Grid.SelectedRows.Count = 1 Then
            Dim tmp As String
            Dim val As String = CStr(Me.Grid.SelectedRows(0).Cells("Codice").Value)
            ' The selected code is looked up to find its Fascicolo. An empty result means no map
            ' is opened and a warning is shown.
            tmp = "SELECT Fascicolo FROM tblProtocollo WHERE Codice = " & val
            val = Utils.GetItem(tmp)
            If Not val = String.Empty Then
                ' CIntEx turns the returned Fascicolo text into the map's SelectedCode.
                frm.SelectedCode = Utils.CIntEx(val)
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), frm, True)
            Else
                AppHelper.ShowFormattedMessage("Protocollo non assegnato ad alcun fascicolo", MsgBoxStyle.Exclamation, "", New String() {})
            End If
        Else
            AppHelper.ShowFormattedMessage("Selezionare un protocollo", MsgBoxStyle.Exclamation, "", New String() {})
        End If
    End Sub
    Private Sub OpenRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        If Me.Grid.SelectedRows.Count = 1 Then
            Dim code As String
            Dim frm As New DataEntryForm4
            code = CStr(Me.Grid.SelectedRows(0).Cells("Codice").Value)
            frm.CurrentCode = code
            AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), frm, False)
        Else
            AppHelper.ShowFormattedMessage("Selezionare un protocollo", MsgBoxStyle.Exclamation, "", New String() {})
        End If
    End Sub
    Private Sub OpenExcel(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        If Me.Grid.DataSource Is Nothing Then Exit Sub
        ' The copy lets Codice be dropped from the export without changing the table bound to the
        ' grid.
        Dim table As DataTable = CType(Me.Grid.DataSource, DataTable).Copy()
        table.Columns.Remove("Codice")
        AppHelper.ExportDataTable(table)
    End Sub
    Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting
        ' The DBNull test comes first, so AndAlso skips the comparison on empty cells. Rows whose
        ' Codice equals "2" are drawn in salmon.
        If Me.Grid.Rows(e.RowIndex).Cells("Codice").Value IsNot DBNull.Value AndAlso Me.Grid.Rows(e.RowIndex).Cells("Codice").Value = "2" Then
            Me.Grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.LightSalmon
        End If
    End Sub
    Private Sub SearchRecords()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim obj As Control
        Dim val As Digital.Controls.ItemObject
        Dim tmp, sql As String
        ' The text ends in WHERE, and each filter appends " column LIKE 'value' AND". With no
        ' filters the final query is "WHERE Codice <> -1". Spedita 1 shows as translated "In
        ' Partenza", and any other value as "In Arrivo".
        sql = "SELECT Codice, Registro, CASE Spedita WHEN 1 THEN '" & AppHelper.Translate("In Partenza") & "' ELSE '" & AppHelper.Translate("In Arrivo") & "' END AS Tipo, Agente, Mittente, DestinatarioDa, DestinatarioA, Data, Ricezione FROM tblProtocollo WHERE"
        For Each obj In CtrlList
            If TypeOf obj Is TextBox Then
                tmp = CType(obj, TextBox).Text
                If Not tmp = String.Empty Then
                    ' The text is uppercased, * becomes the % wildcard and quotes are doubled, so
                    ' "d'a*" in a box tagged Mittente adds " Mittente LIKE 'D''A%' AND".
                    sql = sql & " " & obj.Tag & " LIKE '" & UCase(tmp).Replace("*", "%").Replace("'", "''") & IIf(Not obj.Tag.ToString.IndexOf("Data") = -1, "", String.Empty) & "' AND"
                End If
            End If
            If TypeOf obj Is DateBox Then
                tmp = CType(obj, DateBox).DateValue
                If Not tmp = String.Empty Then
                    sql = sql & " " & obj.Tag & " LIKE '" & tmp.Replace("'", "''") & "' AND"
                End If
            End If
            If TypeOf obj Is ComboBoxEx Then
                val = CType(CType(obj, ComboBoxEx).SelectedItem, Digital.Controls.ItemObject)
                ' The blank first item means no filter. Otherwise the item's Data is matched
                ' against the Tag column.
                If Not val.Text = String.Empty Then
                    sql = sql & " " & obj.Tag & " LIKE '" & val.Data & "' AND"
                End If
            End If
        Next
        ' This closing condition absorbs the trailing AND left by the last filter.
        sql &= " Codice <> -1"
        Database.FillSchema = False
        Database.SQL(sql)
        AppHelper.LoadGridFromDatabase(Me.Grid, Database)
        ' Codice stays in the bound table for the row actions but is hidden from view.
        Me.Grid.Columns("Codice").Visible = False
        ' The translated template has NUMERO replaced by the row count, so 12 rows gives
        ' "Rilevati: 12" when the translation keeps the placeholder.
        Me.GraphicLabel2.Text = AppHelper.Translate("Rilevati: NUMERO").Replace("NUMERO", CStr(Database.Rows))
        System.Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub
    Private Sub InitializeForm()
        ' The connection and CtrlList are set up here because SearchRecords uses both.
        Database.Start(Digital.ApplicationData.DbEnv)
        Utils.CreateControlsList(CType(Me, Control), CtrlList)
        Dim obj As Control
        For Each obj In CtrlList
            If TypeOf obj Is DateBox Then
                CType(obj, DateBox).DateValue = String.Empty
            End If
        Next
        Me.DateBox1.DateValue = Today.ToShortDateString()
        Me.DateBox2.DateValue = Today.ToShortDateString()
        Me.DateBox1.DateValue = String.Empty
        Me.DateBox2.DateValue = String.Empty
        ' Index 0 selects the blank item, so searches start without a direction filter. The values
        ' "1" and "2" follow the Spedita CASE in SearchRecords.
        Me.ComboBox1.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        Me.ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("In Partenza"), "1"))
        Me.ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("In Arrivo"), "2"))
        Me.ComboBox1.SelectedIndex = 0
    End Sub
End Class
