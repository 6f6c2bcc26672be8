''' <summary>
''' Manages which ConsFisso codes are linked to the record in IdRecord through rows of the FornCons
''' table. DisplayData fills ListView1 with the linked codes, optionally filtered, and ListView2
''' with every unlinked code. Add and Remove each insert or delete one FornCons row, set Changed and
''' then refill both lists. IdRecord must be set before the form loads, because Load queries with
''' it.
''' </summary>
Public Class RecordLinkForm2
    Public IdRecord As Integer
    ''' <summary>
    ''' Becomes True after any insert or delete and is never reset, so an add followed by a remove
    ''' still reports True.
    ''' </summary>
    Private _Changed As Boolean
    Public ReadOnly Property Changed() As Boolean
        Get
            Return _Changed
        End Get
    End Property
    Private Sub RecordLinkForm2_OnTranslate(ByRef control As System.Windows.Forms.Control) _
    Handles MyBase.OnTranslate
        control.Text = AppHelper.Translate(control.Text)
    End Sub
    Private Sub RecordLinkForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        DisplayData()
        AppHelper.TranslateForm(Me)
    End Sub
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles AddButton.Click
        If ListView2.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage("Nessun elemento selezionato.", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
            Exit Sub
        End If
        ' Only the first selected row is added, even though ListView2 allows several to be
        ' selected.
        Dim str As String = "INSERT INTO FornCons (idforn, cod) VALUES (" & _
        IdRecord & ", " & ListView2.SelectedItems(0).Text.Replace("'", "''") & ")"
        Digital.Utils.Utils.ExecuteQuery(str)
        ' This is set before the refresh, so the caller sees the change even if DisplayData fails.
        _Changed = True
        DisplayData()
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles RemoveButton.Click
        If ListView1.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage("Nessun elemento selezionato.", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
            Exit Sub

        End If
        ' The first column's text of the selected row is used as the cod value without quotes, so
        ' the database reads it as a number.
        Dim str As String = "DELETE FROM FornCons WHERE idforn=" & IdRecord.ToString & _
        " AND cod=" & ListView1.SelectedItems(0).Text.Replace("'", "''")
        Digital.Utils.Utils.ExecuteQuery(str)
        _Changed = True
        DisplayData()
    End Sub

    Private Sub SearchButton_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SearchButton.Click
        DisplayData()
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' This clears the "Codice" placeholder on focus. If it stayed, DisplayData would treat it
        ' as a code filter, NumericFilter would fail to parse it, and ListView1 would come back
        ' empty.
        If TextBox1.Text = "Codice" Then _
            TextBox1.Text = String.Empty
    End Sub

    Private Sub ListView_OnColumnAdding(ByRef column As System.Windows.Forms.ColumnHeader) _
    Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(column)
    End Sub

    Private Sub DisplayData()
        ' One connection serves both queries.
        Dim db As New Digital.Database.DBase
        db.Start(Digital.ApplicationData.DbEnv)

        Dim instr As String
        If TextBox1.Text = String.Empty And TextBox2.Text = String.Empty Then
            instr = "SELECT * from ConsFisso WHERE ConsFisso.cod in (select FornCons.cod from FornCons where FornCons.idforn=" & IdRecord.ToString & ")"
        Else
            ' The subquery is left open so the filters land inside it, before the ")" appended
            ' below. For example, IdRecord 5 and TextBox1 "12" give "...idforn=5 and
            ' ConsFisso.cod=12)".
            instr = "SELECT * from ConsFisso WHERE ConsFisso.cod in (select FornCons.cod from FornCons where FornCons.idforn=" _
             & IdRecord.ToString & ""
            If TextBox1.Text <> String.Empty Then instr &= NumericFilter("ConsFisso.cod", TextBox1.Text)
            If TextBox2.Text <> String.Empty Then instr &= NumericFilter("ConsFisso.impfisso", TextBox2.Text)

            instr &= ")"
        End If
        db.SQL(instr)
        ListView1.DataSource(db.GetDataTable)

        ' ListView2 ignores both filter boxes.
        instr = "SELECT * from ConsFisso WHERE cod not in (select FornCons.cod from FornCons where FornCons.idforn=" _
         & IdRecord.ToString & ")"
        db.SQL(instr)
        ListView2.DataSource(db.GetDataTable)
    End Sub

    ''' <summary>
    ''' This builds an extra SQL condition from the parsed Decimal rather than the raw text, using
    ''' the invariant culture. "3.5" becomes " and ConsFisso.impfisso=3.5". "3,5" or "abc" fails to
    ''' parse and yields " and 1=0", which empties the list instead of dropping the filter.
    ''' </summary>
    Private Shared Function NumericFilter(ByVal column As String, ByVal text As String) As String
        Dim value As Decimal
        Dim styles As System.Globalization.NumberStyles = System.Globalization.NumberStyles.AllowLeadingWhite Or _
            System.Globalization.NumberStyles.AllowTrailingWhite Or _
            System.Globalization.NumberStyles.AllowLeadingSign Or _
            System.Globalization.NumberStyles.AllowDecimalPoint
        If Decimal.TryParse(text, styles, System.Globalization.CultureInfo.InvariantCulture, value) Then
            Return " and " & column & "=" & value.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return " and 1=0"
    End Function
End Class
