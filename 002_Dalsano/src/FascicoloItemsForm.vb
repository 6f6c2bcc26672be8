' Lets the user attach items to a record and adjust their quantities through two list views backed
' by SQL queries. On load the form opens its own database connection, looks up a unit id from
' IdRecord and a product id from IdFascicolo, then fills both lists through GetListView. Add and
' remove write to the database and reload both lists, while the quantity buttons write and then
' patch the selected row in place. The connection is closed when the form closes.
Option Explicit On

Imports Digital.Controls
Imports Digital.Utils
Imports Digital.Forms
Imports Digital.Database

Public Class FascicoloItemsForm

    ''' <summary>
    ''' Both public ids must be assigned before the form is shown, because the Load handler builds
    ''' its lookup queries from them.
    ''' </summary>
    Public IdRecord As Integer
    Public IdFascicolo As Integer
    Private idUnita As Integer
    Private idProdotto As Integer
    Private dbfascicoli As DBase = New Digital.Database.DBase()
    ''' <summary>
    ''' Scratch query text shared by Load, GetListView and the quantity handler; each overwrites it
    ''' before use.
    ''' </summary>
    Private sql As String

    Public Sub New()
        MyBase.New()

        ' Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub TranslateFormControl(ByRef contr As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        contr.Text = AppHelper.Translate(contr.Text)
    End Sub

    Private Sub Start(sender As Object, e As EventArgs) Handles MyBase.Load
        dbfascicoli.Start(Digital.ApplicationData.DbEnv)
        sql = StringTable.Resolve(-1070271967) & IdRecord
        idUnita = Utils.GetItem(sql)
        sql = StringTable.Resolve(-1070271812) & IdFascicolo
        idProdotto = Utils.GetItem(sql)

        ' Runs only after both lookups, since the first list's query includes idUnita.
        GetListView()

    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        If ListView1.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070132667), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Return
        End If
        ' Single quotes in the chosen item's text are doubled so they cannot end the SQL string
        ' literal; the new row also carries idProdotto from the load lookup.
        Dim mysql As String = StringTable.Resolve(-1070269181) & IdRecord & StringTable.Resolve(-1070183041) & ListView1.SelectedItems(0).Text.Replace("'", "''") & StringTable.Resolve(-1070183041) & idProdotto.ToString() + StringTable.Resolve(-1070174640)

        Utils.ExecuteQuery(mysql)
        GetListView()
    End Sub

    Private Sub MyOkButtonClick(sender As Object, e As EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub MyFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with the Start call in the Load handler.
        dbfascicoli.CloseDb()
    End Sub

    Private Sub RemoveButton_Click(sender As Object, e As EventArgs) Handles RemoveButton.Click
        If ListView2.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070132667), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Return
        End If
        ' The first column of the second list holds a key that is appended unquoted to the delete
        ' query, so non-numeric rows are ignored.
        If Not IsNumeric(ListView2.SelectedItems(0).Text) Then Return
        'Cancello dalla lista
        Dim mysql As String = StringTable.Resolve(-1070272069) + IdRecord.ToString() + StringTable.Resolve(-1070132637) + ListView2.SelectedItems(0).Text
        Utils.ExecuteQuery(mysql)
        GetListView()
    End Sub

    Private Sub AddQtyButton_Click(sender As Object, e As EventArgs) Handles AddQtyButton.Click, RemoveQtyButton.Click

        If ListView2.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070132667), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Return
        End If
        Dim qtyacq As Integer
        Dim prezzo As Double
        'ottengo proprieta oggetto
        qtyacq = ListView2.SelectedItems(0).SubItems(5).Text
        prezzo = ListView2.SelectedItems(0).SubItems(4).Text 'questo il prezzo unitario
        If Not IsNumeric(ListView2.SelectedItems(0).Text) Then Return

        ' One handler serves both buttons, and the sender's name prefix picks increment while any
        ' other name means decrement; for example quantity 3 at price 2.5 becomes 4 with total 10.
        If CType(sender, Button).Name.StartsWith(StringTable.Resolve(-1070132585)) Then  'aumento
            sql = StringTable.Resolve(-1070269057) + IdRecord.ToString() + StringTable.Resolve(-1070132637) + ListView2.SelectedItems(0).Text
            Utils.ExecuteQuery(sql)
            ListView2.SelectedItems(0).SubItems(5).Text = (qtyacq + 1).ToString
            ListView2.SelectedItems(0).SubItems(6).Text = (prezzo * (qtyacq + 1)).ToString

        ElseIf qtyacq > 1 Then  'diminuisco
            sql = StringTable.Resolve(-1070269006) + IdRecord.ToString() + StringTable.Resolve(-1070132637) + ListView2.SelectedItems(0).Text
            Utils.ExecuteQuery(sql)
            ListView2.SelectedItems(0).SubItems(5).Text = (qtyacq - 1).ToString
            ListView2.SelectedItems(0).SubItems(6).Text = (prezzo * (qtyacq - 1)).ToString
        End If
    End Sub

    Private Sub MyColumnsAdding(ByRef contr As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        contr.Text = AppHelper.GetColumnCaption(CStr(contr.Tag))
        Select Case contr.Tag
            Case StringTable.Resolve(-1070170979)
                contr.Width = 80
            Case StringTable.Resolve(-1070180190)
                contr.Width = 180
            Case StringTable.Resolve(-1070179516)
                contr.Width = 80
            Case StringTable.Resolve(-1070179533)
                contr.Width = 80
            Case StringTable.Resolve(-1070268939)
                contr.Width = 80
            Case StringTable.Resolve(-1070154164)
                contr.Width = 80
            Case StringTable.Resolve(-1070123017)
                contr.Width = 100
            ' Columns with other tags keep their default width.
            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' Reloads both lists from dbfascicoli, the first using idUnita and IdRecord, the second using
    ''' IdRecord only.
    ''' </summary>
    Private Sub GetListView()

        sql = StringTable.Resolve(-1070269415) & idUnita & StringTable.Resolve(-1070269342) & IdRecord & StringTable.Resolve(-1070132397)

        dbfascicoli.SQL(sql)
        Me.ListView1.DataSource(dbfascicoli.GetDataTable())
        sql = StringTable.Resolve(-1070269240) & IdRecord & StringTable.Resolve(-1070132683)
        dbfascicoli.SQL(sql)
        Me.ListView2.DataSource(dbfascicoli.GetDataTable())

    End Sub

End Class
