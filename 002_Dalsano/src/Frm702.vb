' Drives a data-entry form over the SGDDiario table by handling the base form's lifecycle events
' rather than calling them itself. OnCustomInit narrows the rows to a parent ID and a fascicolo.
' OnInsertModifyData numbers and links new rows, and OnLoadData fills the operator and destination
' lists from the current row. MoveButton is enabled only after a row with data has loaded, and it
' is disabled again while creating or modifying. Moving copies the diary row to another office and
' stamps an exit date on SGDPROTOC; closing the form reloads any open Frm701.
Imports Digital

Public Class Frm702
    ''' <summary>
    ''' ID Del record padre da associare al nuovo record. Default = Chiave della tabella principale
    ''' </summary>
    ''' <remarks></remarks>
    Public IdRecord As String
    ''' <summary>
    ''' Fascicolo key: it narrows the filter and is written to IDSGDFASC on every insert or modify.
    ''' </summary>
    Public IdFascicolo As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Fixes the table used by the base form and as the sequence name in
        ' AppHelper.GetNextSequence.
        Me.TableName = "SGDDiario"

    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim ChildForm As Form
        ' Requires the form to be an MDI child, since MdiParent is read without a check.
        For Each ChildForm In Me.MdiParent.MdiChildren

            '-- Aggiornamento corrispondenza
            If ChildForm.Name = "Frm701" Then
                ' Reloading the Frm701 window lets it show the diary rows changed here.
                CType(ChildForm, DetailForm).ReloadData()
            End If

        Next

    End Sub

    Private Sub Translate(ByRef ctr As Control) Handles Me.OnTranslate
        ' ctr is ByRef, so the translated text is written back to the caller's control.
        ctr.Text = AppHelper.Translate(ctr.Text)
    End Sub

    Private Sub OnCustomFilter(ByRef WC As String) Handles Me.OnCustomInit

        ' VB treats an unset string as equal to String.Empty, so a field that was never set adds
        ' no condition.
        If Me.IdRecord <> String.Empty Then
            WC = "ID=" & Me.IdRecord
        End If

        If Me.IdFascicolo <> String.Empty Then

            ' " AND " is added only when the ID condition is present. With IdRecord "5" and
            ' IdFascicolo "12", WC becomes "ID=5 AND IDSGDFASC=12".
            WC += (IIf(Me.IdRecord <> String.Empty, " AND ", String.Empty) & "IDSGDFASC=" & Me.IdFascicolo)

        End If

    End Sub


    ''' <summary>
    ''' This runs on insert/modify. Only a True generateCode draws a new sequence value.
    ''' </summary>
    Private Sub CustomInit(ByVal generateCode As Boolean) Handles Me.OnInsertModifyData

        ' Only a True generateCode draws a new sequence value. Otherwise the existing number is
        ' kept, but the fascicolo link below is still set.
        If generateCode Then
            Me.RecordNumber.Value = CStr(AppHelper.GetNextSequence(Me.TableName))
        End If

        Me.rs.SetValue("IDSGDFASC", Me.IdFascicolo)

    End Sub

    ''' <summary>
    ''' Carica i dati dei destinatari di spedizione
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub LoadOther() Handles Me.OnLoadData

        ' With no rows there is nothing to move, so the button stays off.
        If Me.rs.Rows > 0 Then

            Me.MoveButton.Enabled = True

            '-- OPERATORE
            Me.DocumentDropDown.LoadData("select concat(concat(DESCRL, ' - '), PARENTCODE) as DESCRL, CODE, PARENTCODE as OFFICE, PARENTCODE1 as UFFICIALE FROM SGDOPERA WHERE code=" & Me.rs.GetValue("OPERATOR"))
            '-- Seleziono l'operatore in carico
            Me.DocumentDropDown.SelectItemByData(Me.rs.GetValue("OPERATOR"))

            '-- DESTINO
            Me.PeopleDropDown.LoadData("select * FROM SGDTIPIND WHERE code=" & Me.rs.GetValue("TYPEIND"))
            '-- Seleziono il destinatario
            Me.PeopleDropDown.SelectItemByData(Me.rs.GetValue("TYPEIND"))

            Dim tmpArr() As String
            Dim tmpUff As String = "select concat(PARENTCODE, '-') as CHIAVE, PARENTCODE1 as FUNCTION FROM SGDTIPIND WHERE CODE=" & Me.rs.GetValue("TYPEIND")

            ' The query returns PARENTCODE followed by '-'. Text "AB-" therefore splits into "AB"
            ' and an empty piece, which gives "AB" and a blank line in the label.
            tmpArr = Digital.Utils.Utils.GetItem(tmpUff).Split("-"c)
            Dim cod As String

            Me.DescriptionLabel.Text = String.Empty
            For Each cod In tmpArr
                Me.DescriptionLabel.Text &= cod.Trim & Chr(13) + Chr(10)
            Next
        Else

            Me.MoveButton.Enabled = False

        End If

    End Sub

    Private Sub OnNewDataLoaded() Handles Me.OnNewData

        ' -1 marks a number not yet assigned. It is read-only because the real value comes from
        ' the sequence when generateCode is True.
        Me.RecordNumber.Value = -1
        Me.RecordNumber.ReadOnly = True

        '-- Setto i campi data = data odierna
        Me.ReportDate.DateValue = Today.ToShortDateString
        Me.StartDate.DateValue = Today.ToShortDateString

        '-- Disabilito il bottone di sposta protocollo cartaceo se è un nuovo protocollo
        Me.MoveButton.Enabled = False

    End Sub

    Private Sub PrepareToModify() Handles Me.OnPrepareToModify

        '-- Disabilito il bottone sposta protocollo cartaceo in modifica
        Me.MoveButton.Enabled = False

    End Sub

    ''' <summary>
    ''' Apre la gestione collegata copiando il codice dell'elemento selezionato
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FirstLink.LinkClicked, SecondLink.LinkClicked

        ' The link's Tag chooses which form to open. When no item is selected, the form opens
        ' without a preset CurrentCode.
        Select Case CType(sender, LinkLabel).Tag

            Case "OPERATOR"

                '-- Apertura della maschera di connessione
                Dim f501 As New DataEntryForm4()
                Dim it As Digital.Controls.ItemObject

                '-- Seleziono l'elemento corrente
                If Me.DocumentDropDown.SelectedItem IsNot Nothing Then
                    it = CType(Me.DocumentDropDown.SelectedItem, Digital.Controls.ItemObject)
                    f501.CurrentCode = it.Data
                End If

                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), f501, False)

            Case "TYPEIND"

                '-- Apertura della maschera di connessione
                Dim f301 As New ConfigurationForm()
                Dim it As Digital.Controls.ItemObject

                '-- Seleziono l'elemento corrente
                If Me.PeopleDropDown.SelectedItem IsNot Nothing Then
                    it = CType(Me.PeopleDropDown.SelectedItem, Digital.Controls.ItemObject)
                    f301.CurrentCode = it.Data
                End If

                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), f301, False)

        End Select

    End Sub

    Private Sub cmd2027_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveButton.Click

        ' Answering No leaves before the dialog opens, so nothing is written.
        If AppHelper.ShowFormattedMessage("Sei sicuro di voler spostare il protocollo ad altro ufficio ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Conferma", New String() {}) = MsgBoxResult.No Then Exit Sub

        Using dlg As New SearchDialog2()

            '-- Visualizzo
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim cod As Integer = dlg.DocCode
                Dim peo As Integer = dlg.PeopleCode
                Dim code As Integer = AppHelper.GetNextSequence(Me.TableName)
                ' Copies IDSGDFASC and PROGREG from the current diary row under a new code, with
                ' the office and operator picked in the dialog. DATADIAR is stored as days since
                ' 1970-01-01.
                Dim q As String = "insert INTO SGDDIARIO (IDSGDFASC, DATADIAR, " & _
                                                "CODE, PROGREG, UFFICIODIA, OPERATDIA) " & _
                        "SELECT IDSGDFASC, datediff(now(),'19700101'), " & _
                               "" & code & ", PROGREG, " & cod & ", " & peo & _
                        " FROM SGDDIARIO " & _
                        "WHERE (CODE = " & rs.GetValue("CODE") & ")"
                Digital.Utils.Utils.ExecuteQuery(q)

                ' Uses the same CODE as the diary row to mark today as the exit date in SGDPROTOC,
                ' again as days since 1970-01-01.
                q = "UPDATE SGDPROTOC SET " & _
                    "DATAUSCIT = " & _
                        "datediff('" & System.DateTime.Today.ToString("yyyy/MM/dd") & "','19700101')" & _
                    " WHERE CODE = " & rs.GetValue("CODE")
                Digital.Utils.Utils.ExecuteQuery(q)

                '-- Setto la data odierna
                Me.CreationDate.DateValue = System.DateTime.Today

                AppHelper.ShowFormattedMessage("Protocollo inserito nell'ufficio Codice = " & cod, MsgBoxStyle.Information, Me.Text, New String() {})

                dlg.Dispose()

            End If
        End Using

    End Sub

End Class
