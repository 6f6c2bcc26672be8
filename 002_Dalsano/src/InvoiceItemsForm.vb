''' <summary>
''' Shows two lists tied to one invoice and lets the user move items into it and change their
''' quantities. On load it reads the record for IdDoc, which gives the supplier id. Carica then
''' fills ListView1 from a query built from that supplier id and IdFattura, and ListView2 from a
''' query built from IdFattura. The Add and Remove buttons run a statement for the selected item and
''' then call Carica to reload both lists. The quantity buttons edit the selected ListView2 row in
''' place. The shared _tmpDt connection is opened in Load and closed by OkButton.
''' </summary>
Public Class InvoiceItemsForm

    Public IdDoc As Integer
    Public IdFattura As Integer
    Public IdFascicolo As Integer

    Private _idFornitore As Integer
    Private _idSottoscorta As Integer
    ''' <summary>
    ''' This one object runs every read query. Each Sql call replaces the previous result, so
    ''' GetValue and GetDataTable must come straight after the Sql call they belong to.
    ''' </summary>
    Private _tmpDt As Digital.Database.DBase = New Digital.Database.DBase
    Private _sql As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub InvoiceItemsForm_Ok(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click

        _tmpDt.CloseDb()
        Close()

    End Sub

    Private Sub InvoiceItemsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This must run before any Sql call. IdDoc must be set before the form loads. If no rows
        ' come back, _idFornitore stays 0 and Carica still runs with supplier 0.
        _tmpDt.Start(Digital.ApplicationData.DbEnv)
        _sql = StringTable.Resolve(-1070099402) & IdDoc
        _tmpDt.Sql(_sql)
        If _tmpDt.Rows > 0 Then
            _idFornitore = _tmpDt.GetValue(StringTable.Resolve(-1070180115))
            _idSottoscorta = _tmpDt.GetValue(StringTable.Resolve(-1070179558))
        End If

        Me.Carica()
        AppHelper.TranslateForm(Me)
    End Sub

    Private Sub Carica()
        ' Each DataTable is taken before the next Sql call overwrites the shared result.
        Me._sql = StringTable.Resolve(-1070099236) & _idFornitore & StringTable.Resolve(-1070098608) & IdFattura & StringTable.Resolve(-1070132397)

        _tmpDt.Sql(_sql)
        ListView1.DataSource(_tmpDt.GetDataTable)

        _sql = StringTable.Resolve(-1070098553) & IdFattura & StringTable.Resolve(-1070132683)
        _tmpDt.Sql(_sql)
        ListView2.DataSource(_tmpDt.GetDataTable)
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        ' Without a selection, a message is shown and the method returns, so SelectedItems(0)
        ' below cannot fail. Only the first selected item is used.
        If ListView1.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070132667), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        Dim [cStr] As String = StringTable.Resolve(-1070098832) & IdFattura & StringTable.Resolve(-1070183041) & ListView1.SelectedItems(0).Text & StringTable.Resolve(-1070181065)

        ' Reloading through Carica keeps both lists in step with the database after the change.
        Digital.Utils.Utils.ExecuteQuery([cStr])
        Me.Carica()

    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click

        If ListView2.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070132667), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        Dim [cstr] As String = StringTable.Resolve(-1070098771) & IdFattura.ToString & StringTable.Resolve(-1070132637) & ListView2.SelectedItems(0).Text
        Digital.Utils.Utils.ExecuteQuery([cstr])
        Me.Carica()

    End Sub

    Private Sub ListView1_OnColumnAdding(ByRef column As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(column)
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and the clicked button's name prefix picks add or remove.
    ''' </summary>
    Private Sub AddQtyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddQtyButton.Click, RemoveQtyButton.Click

        If ListView2.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070132667), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        ' Column 5 holds the quantity and column 4 the unit price, both converted implicitly from
        ' text. For example, quantity 2 at price 3.5 becomes 3 and 10.5 after an add.
        Dim pQty As Integer = ListView2.SelectedItems(0).SubItems(5).Text
        Dim pPrice As Double = ListView2.SelectedItems(0).SubItems(4).Text

        If CType(sender, Button).Name.StartsWith(StringTable.Resolve(-1070132585)) Then 'add
            _sql = StringTable.Resolve(-1070098712) & IdFattura.ToString & StringTable.Resolve(-1070132637) & ListView2.SelectedItems(0).Text
            Digital.Utils.Utils.ExecuteQuery(_sql)
            ' Only the displayed row is updated here; Carica is not called.
            ListView2.SelectedItems(0).SubItems(5).Text = (pQty + 1).ToString
            ListView2.SelectedItems(0).SubItems(6).Text = (pPrice * (pQty + 1)).ToString
        Else 'remove
            ' At quantity 1 or less, no statement runs and the row is left unchanged.
            If pQty > 1 Then
                _sql = StringTable.Resolve(-1070100180) & IdFattura.ToString & StringTable.Resolve(-1070132637) & ListView2.SelectedItems(0).Text
                Digital.Utils.Utils.ExecuteQuery(_sql)
                ListView2.SelectedItems(0).SubItems(5).Text = (pQty - 1).ToString
                ListView2.SelectedItems(0).SubItems(6).Text = (pPrice * (pQty - 1)).ToString
            End If
        End If

    End Sub


End Class
