' Edits records of the XPEGM table through the base form's lifecycle events. OnSetControls fills
' the lookup combos. OnNewData and OnLoadData prepare a blank or loaded record. OnInsertModifyData
' copies display texts into the RecordSet before it is stored. The two link labels open
' DataEntryForm, and in insert or modify mode they write its number into the field named by the
' label's Tag. The action button's popup menu adds, renames or deletes Tipo_modello rows, and each
' of those opens and closes its own DBase connection.
Imports Digital
Imports Digital.Database
Imports Digital.Controls
Imports Digital.Forms

Public Class ItemForm

#Region " Constructor "

    ''' <summary>
    ''' TableName is set here so the base form and GetNextSequence in FrmInsertData work on XPEGM.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.TableName = "XPEGM"

    End Sub

#End Region


#Region " Funciton Translate "

    ''' <summary>
    ''' Translate
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FrmTranslate(ByRef e As Control) Handles MyBase.OnTranslate
        ' The base form raises OnTranslate for each control, and its caption is replaced in place
        ' with the translated text.
        e.Text = AppHelper.Translate(e.Text)
    End Sub

#End Region

#Region "Function Save"

    ''' <summary>
    ''' SaveFrm
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FrmInsertData(ByVal e As Boolean) Handles MyBase.OnInsertModifyData


        ' e is True for an insert, so only new records get a code taken from the table's sequence;
        ' a modify keeps its existing code.
        If e Then

            CodeBox.Value = CStr(AppHelper.GetNextSequence(Me.TableName))

        End If


        'Save Datatranslation

        ''ComboBox area di intervento
        RecordSet.SetValue("TIPO_INTERVENTO.DESCRIZIONE", GroupCombo.Text)


        ' Stores the visible text of each drop-down next to the code fields, so the record carries
        ' descriptions as well as references.
        RecordSet.SetValue("FASCE_ORARIE.DESCRIZIONE", ParentDropDown.Text)

        RecordSet.SetValue("UTENTE_RESPONSABILE.DESCRIZIONE", TypeDropDown.Text)


    End Sub

#End Region

#Region " FrmLoadData "

    ''' <summary>
    ''' Runs after a record is loaded. With no rows, the menu button is disabled, so DoMenu and the
    ''' Tipo_modello actions cannot run on an empty RecordSet.
    ''' </summary>
    Private Sub FrmLoadData() Handles MyBase.OnLoadData

        If RecordSet.Rows > 0 Then
            ActionButton.Enabled = True

            ' Each drop-down is refilled with the Fasce_orarie codes for its reference value
            ' before that value is selected. The list depends on the current record, so it cannot
            ' be loaded once in FrmSetControls.
            ParentDropDown.LoadData("SELECT Codice FROM Fasce_orarie WHERE Tipo_fascia = " & RecordSet.GetValue("Rif_ore_standard"))
            ParentDropDown.SelectItemByData(RecordSet.GetValue("Rif_ore_standard"))

            TypeDropDown.LoadData("SELECT Codice FROM Fasce_orarie WHERE Tipo_fascia = " & RecordSet.GetValue("Rif_fasce_orarie"))
            TypeDropDown.SelectItemByData(RecordSet.GetValue("Rif_fasce_orarie"))

        Else
            ActionButton.Enabled = False

        End If

    End Sub

#End Region

#Region " FrmNewData "

    ''' <summary>
    ''' A new record starts with code -1 and a read-only code box; the real code is assigned from
    ''' the sequence when the insert is saved.
    ''' </summary>
    Private Sub FrmNewData() Handles MyBase.OnNewData

        'set default
        CodeBox.Value = CStr(-1)
        CodeBox.ReadOnly = True


    End Sub

#End Region

#Region " FrmSetControls "

    ''' <summary>
    ''' Fills the fixed lookup lists once per form setup, before any record is shown.
    ''' </summary>
    Private Sub FrmSetControls() Handles MyBase.OnSetControls

        'popolo la combo delle aree di intervento
        GroupCombo.LoadData("SELECT Codice, Descrizione FROM Tipo_intervento ORDER BY 1")

        'popolo la combo delle modalita'
        CategoryCombo.LoadData("SELECT Codice, Descrizione FROM Tipo_modello ORDER BY 1")

        ' In read-only access the menu button is hidden, so no Tipo_modello changes can be started
        ' from this form.
        If AccessType = Digital.Forms.FormManager.FormAccess.RO Then
            ActionButton.Visible = False
        End If

    End Sub

#End Region

#Region " Eventi "

    Private Sub OnMenuButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        DoMenu()
    End Sub

    Private Sub OnTextLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEx1.LostFocus

        ' The text is lowercased only while the form is editable; in view or delete mode the field
        ' is left untouched.
        If Status = Digital.Forms.FormManager.FormStatus.Modify Or Status = Digital.Forms.FormManager.FormStatus.Insert Then

            TextBoxEx1.Text = TextBoxEx1.Text.ToLower

        End If

    End Sub

    ''' <summary>
    ''' Shared by both link labels. The label's Tag names the RecordSet field to write, and it also
    ''' picks the matching drop-down.
    ''' </summary>
    Private Sub FrmLink(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles SelectLinkLabel.LinkClicked, OpenLinkLabel.LinkClicked

        Dim MyLabel As LinkLabel = CType(sender, LinkLabel)

        Select Case Status
            ' When viewing or deleting, DataEntryForm opens as a non-modal MDI child, and nothing
            ' is written back.
            Case Digital.Forms.FormManager.FormStatus.Viewer, Digital.Forms.FormManager.FormStatus.Delete
                Dim MyFrm107 As New DataEntryForm
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), MyFrm107, False)
            Case Digital.Forms.FormManager.FormStatus.Insert, Digital.Forms.FormManager.FormStatus.Modify
                Using MyFrm107 As New DataEntryForm
                    MyFrm107.FormBorderStyle = FormBorderStyle.Fixed3D

                    ' Blocks until the dialog closes. The Using block keeps the form alive, so
                    ' NumberBox1 can still be read afterwards.
                    MyFrm107.ShowDialog()

                    Dim MyTextBox As DropDownEx = Nothing

                    Dim MyValue As Integer = CInt(MyFrm107.NumberBox1.Value)

                    ' For example, a Tag of "Rif_ore_standard" and a value of 7 sets
                    ' Rif_ore_standard to "7". ParentDropDown is then reloaded for Tipo_fascia 7,
                    ' and 7 is selected.
                    RecordSet.SetValue(CType(MyLabel.Tag, String), CStr(MyValue))

                    Select Case MyLabel.Tag
                        Case "Rif_ore_standard"
                            MyTextBox = ParentDropDown
                        Case "Rif_fasce_orarie"
                            MyTextBox = TypeDropDown
                    End Select

                    ' A Tag matching neither case still updates the RecordSet, but no drop-down is
                    ' refreshed.
                    If Not IsNothing(MyTextBox) Then
                        MyTextBox.LoadData("SELECT Codice FROM Fasce_orarie WHERE Tipo_fascia = " & CStr(MyValue))
                        MyTextBox.SelectItemByData(CStr(MyValue))
                    End If
                End Using
        End Select

    End Sub

#End Region

#Region " Function PopUpMenu "

    Private Sub MenuClick(ByVal sender As Object, ByVal e As EventArgs) Handles AddMenuItem.Click, _
                                                                                EditMenuItem.Click, _
                                                                                DeleteMenuItem.Click

        ' The menu item's Tag chooses the action: 1 adds, 2 renames and 3 deletes. Any other Tag
        ' does nothing.
        Select Case CInt(CType(sender, ToolStripMenuItem).Tag)
            Case 1
                AddItemType()

            Case 2
                EditItemType()

            Case 3
                RemItemType()
        End Select

    End Sub

    Private Sub AddItemType()

        Dim newDesc As String

        newDesc = InputBox("Chiedi la descrizione da assegnare al nuovo Tipo Modello per l'intervento N°" & RecordSet.GetValue("Descrizione"), "Aggiungi Tipo Modello", String.Empty, -1, -1).Trim
        ' InputBox returns an empty string on Cancel, so a cancel and a blank or all-space entry
        ' both end the method before any database work.
        If newDesc = String.Empty Then Exit Sub

        Dim MyDbase As New DBase
        Dim MyCommand As String

        MyDbase.ShowErrorMsg = False
        MyDbase.Start(ApplicationData.DbEnv)
        ' Single quotes are doubled so the text stays one SQL literal; for example, L'Aquila
        ' becomes L''Aquila.
        MyCommand = "INSERT INTO Tipo_modello (Intervento, Descrizione) VALUES('" & Replace(RecordSet.GetValue("Descrizione"), "'", "''") & "', '" & Replace(newDesc, "'", "''") & "')"
        MyDbase.Execute(MyCommand)
        ' With ShowErrorMsg off, failures surface only through LastErrorMsg, which picks the
        ' success or error message.
        If MyDbase.LastErrorMsg = String.Empty Then
            AppHelper.ShowFormattedMessage("Il tipo modello N° " & RecordSet.GetValue("Descrizione") & " - " & RecordSet.GetValue("Esecutore") & "dd/MM/yyyy" & RecordSet.GetValue("Descr_sottoservizio") & " è stato aggiornato a " & newDesc, MsgBoxStyle.Information, Me.Text, New String() {})
        Else
            AppHelper.ShowFormattedMessage("Si è verificato un errore durante l'aggiornamento dell'intervento N°" & MyDbase.LastErrorMsg, MsgBoxStyle.Critical, Me.Text, New String() {})
        End If
        ' The connection is closed on both the success and the error path.
        MyDbase.CloseDb()

        MyDbase = Nothing
    End Sub

    Private Sub EditItemType()

        Dim newDesc As String

        newDesc = InputBox("Chiedi la nuova descrizione da assegnare al tipo modello N°" & RecordSet.GetValue("Descrizione"), "Rinomina Tipo Modello", String.Empty, -1, -1).Trim
        If newDesc = String.Empty Then Exit Sub

        Dim MyDbase As New DBase
        Dim MyCommand As String

        MyDbase.ShowErrorMsg = False
        MyDbase.Start(ApplicationData.DbEnv)
        ' Only rows whose Descrizione equals the old text are touched, so the REPLACE turns the
        ' whole value into the new text. For example, "Base" renamed to "Plus" gives "Plus".
        MyCommand = "UPDATE Tipo_modello SET Descrizione = REPLACE(Descrizione, '" & Replace(RecordSet.GetValue("Descrizione"), "'", "''") & "', '" & Replace(newDesc, "'", "''") & "') WHERE Descrizione = '" & Replace(RecordSet.GetValue("Descrizione"), "'", "''") & "'"
        MyDbase.Execute(MyCommand)
        If MyDbase.LastErrorMsg = String.Empty Then
            AppHelper.ShowFormattedMessage("Il tipo modello N° " & RecordSet.GetValue("Descrizione") & " - " & RecordSet.GetValue("Esecutore") & "dd/MM/yyyy" & RecordSet.GetValue("Descr_sottoservizio") & " è stato aggiornato a " & newDesc, MsgBoxStyle.Information, Me.Text, New String() {})
        Else
            AppHelper.ShowFormattedMessage("Si è verificato un errore durante l'aggiornamento del tipo modello N°" & MyDbase.LastErrorMsg, MsgBoxStyle.Critical, Me.Text, New String() {})
        End If
        MyDbase.CloseDb()

        MyDbase = Nothing

    End Sub

    Private Sub RemItemType()

        Dim Msg As String
        Dim MyCommand As String

        Msg = "Il tipo modello verrà eliminato da tutti gli elementi a cui è stato associato, ciascun elemento assumerà il tipo <NESSUNO> e potra quindi essere riassegnato." & vbCrLf _
            & "Vuoi eliminare il tipo modello N°" & RecordSet.GetValue("Descrizione") & " - " & RecordSet.GetValue("Esecutore") & "dd/MM/yyyy" & RecordSet.GetValue("Descr_sottoservizio") & "?"

        ' Answering No leaves before any parsing or database access.
        If AppHelper.ShowFormattedMessage(Msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text, New String() {}) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim MyCode As Long
        ' The Descrizione value must parse as an integer code. "12" deletes Codice 12, while "abc"
        ' shows the error and opens no connection.
        If Not Long.TryParse(RecordSet.GetValue("Descrizione"), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, MyCode) Then
            AppHelper.ShowFormattedMessage("Si è verificato un errore durante la cancellazione del tipo modello N°" & RecordSet.GetValue("Descrizione"), MsgBoxStyle.Critical, Me.Text, New String() {})
            Exit Sub
        End If
        Dim MyDbase As New DBase
        MyDbase.ShowErrorMsg = False
        MyDbase.Start(ApplicationData.DbEnv)
        ' The invariant culture keeps the number free of group separators, so 1200 is written as
        ' 1200.
        MyCommand = "DELETE FROM Tipo_modello WHERE Codice = " & MyCode.ToString(System.Globalization.CultureInfo.InvariantCulture)
        MyDbase.Execute(MyCommand)

        If MyDbase.LastErrorMsg = String.Empty Then
            AppHelper.ShowFormattedMessage("Il tipo modello N° " & RecordSet.GetValue("Descrizione") & " - " & RecordSet.GetValue("Esecutore") & "dd/MM/yyyy" & RecordSet.GetValue("Descr_sottoservizio") & " è stato eliminato. Aggiorna le intestazioni della griglia per visualizzare le modifiche.", MsgBoxStyle.Information, Me.Text, New String() {})
        Else
            AppHelper.ShowFormattedMessage("Si è verificato un errore durante la cancellazione del tipo modello N°" & MyDbase.LastErrorMsg, MsgBoxStyle.Critical, Me.Text, New String() {})
        End If
        MyDbase.CloseDb()

        MyDbase = Nothing

    End Sub

    Private Sub DoMenu()

        If RecordSet.Rows > 0 Then
            ' The menu opens only when a record is loaded, anchored at the button's corner and
            ' dropping up and to the right.
            ContextMenu.Show(ActionButton, New Point(0, 0), ToolStripDropDownDirection.AboveRight)
        End If

    End Sub

#End Region

End Class
