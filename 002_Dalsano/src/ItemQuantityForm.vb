' A form that links records to the meeting whose id the caller puts in IdConc. The form load opens
' one database connection, reads IdOp and IdDoc from UQ3_PRATICA and fills both lists through
' RefreshList. The add and remove buttons insert or delete rows in UQ3_IncontroFascicolo and then
' reload both lists. The quantity buttons change QUANTITA by one and patch the selected list row
' in place. The connection stays open across all these handlers until the OK button closes it.
Imports Digital
Imports Digital.Controls
Imports Digital.Database
Imports Digital.Forms

Public Class ItemQuantityForm
    ' Associazione di un fascicolo con un incontro

    Public IdConc As Integer, IdFascicolo As Integer
    ''' <summary>
    ''' Filled in Form_Load from the first UQ3_PRATICA row; they stay 0 when no row matches IdConc.
    ''' </summary>
    Dim IdOp As Integer, IdDoc As Integer
    ''' <summary>
    ''' One connection shared by Form_Load and RefreshList; the add, remove and quantity commands go
    ''' through Digital.Utils.Utils.ExecuteQuery instead.
    ''' </summary>
    Dim DBase As New DBase
    ''' <summary>
    ''' Scratch buffer overwritten by every query, including those in the quantity handler.
    ''' </summary>
    Dim sql As String

    '---------------------------------------------------------------------------------
    '                                  EVENTI
    '---------------------------------------------------------------------------------
    '
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' ExitButton is hidden, so this handler is the only place that closes the connection
        ' opened in Form_Load.
        DBase.CloseDb()
        Me.Close()
    End Sub

    ''' <summary>
    ''' IdConc must already be set when the form loads, because every query here and in RefreshList
    ''' filters on it.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Must run before the queries below and in RefreshList, which all use this connection.
        DBase.Start(ApplicationData.DbEnv)

        sql = "select UQ3_PRATICA.ID_FASCICOLO, UQ3_PRATICA.ID_DOCUMENTO  From UQ3_PRATICA Where UQ3_PRATICA.ID_CONCORSO= " & IdConc
        DBase.SQL(sql)

        ' The values are read only when the query returned rows, so with no match IdOp and IdDoc
        ' keep their previous values.
        If DBase.Rows > 0 Then
            IdOp = DBase.GetValue("ID_FASCICOLO")
            IdDoc = DBase.GetValue("ID_DOCUMENTO")
        End If

        RefreshList()

        AppHelper.TranslateForm(Me)

    End Sub

    ''' <summary>
    ''' Rebuilds both lists from the database; the add and remove handlers call it after each
    ''' change.
    ''' </summary>
    Private Sub RefreshList()
        ' Costruzione query delle operazioni in fascicolo

        sql = "select '" & IdOp & "' , '" & IdDoc & "' " & _
              " from UQ3_IncontroFascicolo I, " & _
              " UQ3_Fascicolo F, " & _
              " UQ3_Incontro C, " & _
              " UQ3_Organizzazione O " & _
              " where " & _
              " I.ID_Fascicolo = F.ID_Fascicolo and F.Tipo = 0 and " & _
              " I.ID_Incontro = C.ID_Incontro and C.ID_Incontro >= 0 and " & _
              " F.GestioneDocumento = O.ID_Organizzazione and " & _
              " C.ID_Incontro = " & IdConc & ""

        ' Each result row holds just the literal IdOp and IdDoc values, one row per join match for
        ' this meeting.
        DBase.SQL(sql)

        ' The first column here is IdOp as text, and AddButton inserts exactly that text as
        ' ID_FASCICOLO.
        ListView1.DataSource(DBase.GetDataTable)

        'query delle operazioni associate all'incontro

        sql = "select  " & _
            "SIGLA=(SELECT SIGLA FROM UQ3_FASCICOLO Where UQ3_INCONTROFASCICOLO.ID_FASCICOLO = UQ3_FASCICOLO.ID_FASCICOLO ), " & _
            "POSIZIONE=(SELECT POSIZIONE FROM UQ3_FASCICOLO Where UQ3_INCONTROFASCICOLO.ID_FASCICOLO = UQ3_FASCICOLO.ID_FASCICOLO ), " & _
            "DENOMINAZIONE=(SELECT DENOMINAZIONE FROM UQ3_FASCICOLO Where UQ3_INCONTROFASCICOLO.ID_FASCICOLO = UQ3_FASCICOLO.ID_FASCICOLO ), " & _
            "QUANTITA, PREZZO, TOTALE, NUMERO_VERBALE  " & _
       "FROM    " & _
            "UQ3_INCONTROFASCICOLO " & _
      " WHERE " & _
            "UQ3_INCONTROFASCICOLO.ID_INCONTRO = " & IdConc & " ORDER BY POSIZIONE"

        DBase.SQL(sql)

        ' Column order fixes the SubItem indices used by the quantity handler: 3 is QUANTITA, 4 is
        ' PREZZO and 5 is TOTALE.
        ListView2.DataSource(DBase.GetDataTable)

    End Sub

    '-----------------------------------------------------
    'associa un fascicolo ad un incontro
    '-----------------------------------------------------

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        'controlla se vi sono elementi selezionati nella lista
        If ListView1.ListView.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage("Selezionare un elemento", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
        Else


            ' The new row stores the selected first-column text inside quotes, with single quotes
            ' doubled. QUANTITA, PREZZO and TOTALE all start at 0.
            Dim Cmd As String

            'compone un comando Insert
            Cmd = "INSERT INTO UQ3_IncontroFascicolo " & _
                "(ID_INCONTRO,ID_FASCICOLO,QUANTITA,PREZZO,TOTALE) VALUES (" & IdConc & ", '" & _
                ListView1.ListView.SelectedItems(0).Text.Replace("'", "''") & "',0,0,0)"

            Digital.Utils.Utils.ExecuteQuery(Cmd)
            ' Reloads both lists so the new link shows in ListView2.
            RefreshList()

        End If
    End Sub


    '----------------------------------------------------

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        'controlla se vi sono elementi selezionati nella lista
        If ListView2.ListView.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage("Selezionare un elemento", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
        Else


            Dim Cmd As String

            'Elimina le associazioni selezionate
            Cmd = "DELETE From UQ3_IncontroFascicolo Where " & _
                   "ID_INCONTRO= " & IdConc.ToString & " And " & _
                   "ID_FASCICOLO = " & ListView2.ListView.SelectedItems(0).Text

            ' Only the first selected item is used, even if several are selected.
            Digital.Utils.Utils.ExecuteQuery(Cmd)
            RefreshList()

        End If

    End Sub

    ''' <summary>
    ''' A single handler serves both lists, so every column gets the same header settings.
    ''' </summary>
    Private Sub ListView1_OnColumnAdding(ByRef Column As System.Windows.Forms.ColumnHeader) Handles ListView1.OnColumnAdding, ListView2.OnColumnAdding
        AppHelper.ApplyHeaderSettings(Column)
    End Sub

    ''' <summary>
    ''' Both quantity buttons share this handler and are told apart by the sender's name.
    ''' </summary>
    Private Sub AddQtyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddQtyButton.Click, RemoveQtyButton.Click
        Dim Qta As Integer
        Dim PrezzoTot As Double

        If ListView2.ListView.SelectedItems.Count = 0 Then
            AppHelper.ShowFormattedMessage("Selezionare un elemento", MsgBoxStyle.Exclamation, "Attenzione", New String() {})
        Else

            ' CType throws if the cell text is not numeric.
            Qta = CType(ListView2.ListView.SelectedItems(0).SubItems(3).Text, Integer)
            ' Column 4 holds PREZZO, so this is the unit price and not the total.
            PrezzoTot = CType(ListView2.ListView.SelectedItems(0).SubItems(4).Text, Double)

            If CType(sender, Button).Name.StartsWith("AddQtyButton") = True Then
                sql = "update UQ3_INCONTROFASCICOLO set QUANTITA=QUANTITA+1  " & _
                    "Where ID_INCONTRO= " & IdConc.ToString & " And " & _
                   "ID_FASCICOLO = " & ListView2.ListView.SelectedItems(0).Text

                Digital.Utils.Utils.ExecuteQuery(sql)

                'aggiorna il risultato
                ListView2.ListView.SelectedItems(0).SubItems(3).Text = (Qta + 1).ToString
                ' Only QUANTITA is written to the database, and TOTALE changes only in the list.
                ' For example, with quantity 2 and price 5.5, adding gives 3 and 16.5.
                ListView2.ListView.SelectedItems(0).SubItems(5).Text = (PrezzoTot * (Qta + 1)).ToString
            Else
                ' At quantity 1 nothing happens and no message is shown, so this button never
                ' takes the quantity below 1.
                If Qta > 1 Then 'controlla che non si raggiunga un valore negativo
                    sql = "update UQ3_INCONTROFASCICOLO set QUANTITA=QUANTITA-1  " & _
                        "Where ID_INCONTRO= " & IdConc.ToString & " And " & _
                       "ID_FASCICOLO = " & ListView2.ListView.SelectedItems(0).Text

                    Digital.Utils.Utils.ExecuteQuery(sql)

                    'aggiorna il risultato
                    ListView2.ListView.SelectedItems(0).SubItems(3).Text = (Qta - 1).ToString
                    ListView2.ListView.SelectedItems(0).SubItems(5).Text = (PrezzoTot * (Qta - 1)).ToString
                End If
            End If

        End If
    End Sub
End Class
