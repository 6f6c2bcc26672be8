' Edits records of the REGION table by handling events raised by the form's base class. Two combo
' boxes are filled from TABCOM, and the second is reloaded from the first whenever data is loaded
' or the user changes the first selection. Grid rows are replaced by the full TABCOM rows whose
' CD_RIGCOM codes they contain. A new record shows -1 as its number until it is saved.
Imports Digital.Forms
Imports Digital.Controls
Imports Digital.Database
Imports Digital.ApplicationData

Public Class CodeSetupForm

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Digitare il codice di inizializzazione seguente la chiamata InitializeComponent().
        TableName = "REGION"

    End Sub

    Private Sub Frm_Translate(ByRef sender As System.Windows.Forms.Control) Handles Me.OnTranslate

        sender.Text = Translate(sender.Text)

    End Sub

    Private Sub Frm_InsertModifyData(ByVal Aggiorna As Boolean) Handles Me.OnInsertModifyData

        ' Only when Aggiorna is True is the number box refreshed with the table's next sequence
        ' value.
        If Aggiorna Then
            '==================================================================================================
            ' * istruzioni da eseguire dopo l'inserimento dei dati del Form nel Database *
            NumberBox1.Value = CStr(GetNextSequence(TableName))
            '==================================================================================================
        End If

    End Sub

    Private Sub Load_Data() Handles Me.OnLoadData

        '==================================================================================================
        ' * istruzioni da eseguire dopo aver caricato i dati nel Form *

        ' associa i valori agli altri campi relativi alla generazione
        ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "Stato", RecordSet.GetValue(ComboBoxEx2.Tag))

        '==================================================================================================

    End Sub

    Private Sub Load_Grid(ByRef ds As DataTable) Handles Me.OnLoadGrid

        Dim Dr As DataRow
        Dim rs As New DBase
        Dim strWhere As String = "WHERE "

        For Each Dr In ds.Rows
            ' Single quotes are doubled so that each code stays one SQL literal; codes A and B'
            ' give "WHERE CD_RIGCOM = 'A' OR CD_RIGCOM = 'B''' OR ".
            strWhere = strWhere + "CD_RIGCOM = '" + ((Dr.Item("CD_RIGCOM") & "").Replace("'", "''") & "' OR ")
        Next

        ' An empty table ends here, so no query runs and the grid keeps its empty table.
        If ds.Rows.Count = 0 Then Exit Sub
        ' Drops the trailing " OR ", which is four characters.
        strWhere = strWhere.Substring(0, strWhere.Length - 4)
        rs.Start(DbEnv)
        rs.SQL("SELECT * FROM TABCOM " + strWhere + " ORDER BY CD_RIGCOM")

        ' ds is ByRef, so this replaces the caller's table, and it is copied before the connection
        ' closes.
        ds = rs.GetDataTable.Copy
        rs.CloseDb()
        rs = Nothing

    End Sub

    Private Sub New_Data() Handles Me.OnNewData

        '==================================================================================================
        ' * istruzioni inerenti al Nuovo Inserimento sul Form *
        NumberBox1.Value = CStr(-1)
        ' -1 marks the record as unsaved, and read-only stops the user from typing a number.
        NumberBox1.ReadOnly = True
        '==================================================================================================

    End Sub

    Private Sub Set_Controls() Handles Me.OnSetControls

        '==================================================================================================
        ' * istruzioni inerenti alla gestione Controlli Form *

        ComboBoxEx1.LoadData("SELECT * FROM TABCOM")

        ComboBoxEx2.LoadData("SELECT CD_RIGCOM, CD_TABCOM, DS_RIGCOM FROM TABCOM WHERE CD_TABCOM = 'Regione' ")

        '==================================================================================================

    End Sub


    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' The reload runs only while ChangeByCode is False.
        If ChangeByCode = False Then
            ' Filters the linked combo by the current selection rather than by the stored record
            ' value.
            ReloadLinkedCombo(ComboBoxEx1, ComboBoxEx2, "Stato", CType(ComboBoxEx1.SelectedItem, ItemObject).Data)
        End If
    End Sub
End Class
