' Code for a concession record form: when a record is loaded it fills drop-downs, amount captions,
' four list views and an explorer tree, and when a new entry starts it resets them.
' LoadRelatedData sets _isAlternateCode, which LoadNodeRelations later reads, so the tree must be
' loaded before a node is selected. LoadNodeRelations stores the clicked level in _currentIndex,
' and OpenSelectedTreeItem uses it to pick which form to open. Link labels open related forms as
' MDI children in read status, or as modal dialogs otherwise. A code returned by a dialog is
' written back into the row and its drop-down. Combo box changes recompute the review dates.
Imports Digital
Imports Digital.Controls
Imports Digital.Database
Imports Digital.Forms
Imports Digital.Utils.Utils


Partial Public Class ConcessionListForm
   Inherits FrmBase

   ''' <summary>
   ''' Gives FourthComboBox a second name; OnSetControls and both periodicity handlers reach it
   ''' through this property.
   ''' </summary>
   Private ReadOnly Property cbxPeriodicitaApprovazione() As ComboBoxEx
      Get
         Return FourthComboBox
      End Get
   End Property

   '----------------------------------------------------------------------------------------------------
   '     Form Events (eventi della form)
   '----------------------------------------------------------------------------------------------------

   Private Sub ConcessionListForm_OnLoadData() Handles Me.OnLoadData
      '
      ' Lettura dati
      '
      '
      ' pulizia della form
      '
      ' --- interfaccia utente ------------------------------------------------------------

      ThirdListView.Items.Clear()
      ' The lists are emptied here and refilled only inside the row check below, so a read with no
      ' rows shows nothing left over from the previous record.
      FourthListView.Items.Clear()
      SecondListView.Items.Clear()
      FirstListView.Items.Clear()

      Explorer.Clear()

      '
      ' dati anagrafici ------------------------------------------------------------
      '
      SeventhCaptionLabel.Text = String.Empty
      ' The three captions are reset before the row check in the same way; they get values only
      ' when rs.Rows is greater than zero.
      NinthCaptionLabel.Text = String.Empty
      EleventhCaptionLabel.Text = String.Empty

      '
      '  Verifica se ci sono dati 
      '
      If rs.Rows > 0 Then
         '
         ' dati anagrafici ------------------------------------------------------------
         '

         DropDown.LoadData(StringTable.Resolve(-1070169940) & rs.GetValue(StringTable.Resolve(-1070183523)))
         ' Each drop-down is loaded from a query made of a resolved prefix plus the field value,
         ' then that same value is selected, so the selected item comes from the list just filled.
         DropDown.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070183523)))
         ' SecondDropDown uses its own query prefix; DropDown and ThirdDropDown share one.
         SecondDropDown.LoadData(StringTable.Resolve(-1070169880) & rs.GetValue(StringTable.Resolve(-1070183500)))
         SecondDropDown.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070183500)))

         ThirdDropDown.LoadData(StringTable.Resolve(-1070169940) & rs.GetValue(StringTable.Resolve(-1070183537)))
         ThirdDropDown.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070183537)))

         ' LoadRelatedData reads the same current row and sets _isAlternateCode, which later tree
         ' selections depend on.
         LoadRelatedData()

         ' Each amount goes through CDblEx, is formatted with one shared resolved format string,
         ' and gets the same resolved suffix appended.
         SeventhCaptionLabel.Text = CDblEx(rs.GetValue(StringTable.Resolve(-1070123017))).ToString(StringTable.Resolve(-1070159479)) & StringTable.Resolve(-1070173066)
         NinthCaptionLabel.Text = CDblEx(rs.GetValue(StringTable.Resolve(-1070123036))).ToString(StringTable.Resolve(-1070159479)) & StringTable.Resolve(-1070173066)
         EleventhCaptionLabel.Text = CDblEx(rs.GetValue(StringTable.Resolve(-1070123499))).ToString(StringTable.Resolve(-1070159479)) & StringTable.Resolve(-1070173066)

      End If

      ' Enabled only after a successful read; OnNewData and OnPrepareToModify both switch it off
      ' again.
      ConfirmButton.Enabled = (rs.Rows > 0)

   End Sub


   Private Sub ConcessionListForm_OnNewData() Handles Me.OnNewData
      '
      ' inizializza i dati
      '

      FourthNumberBox.Value = -1
      ' FourthNumberBox starts at -1 and is locked, so the user cannot type a value into it while
      ' the entry is new.
      FourthNumberBox.ReadOnly = True

      ThirdNumberBox.Value = 0

      OptionCheckBox.Checked = True

      ' pulizia dell'interfaccia utente
      ThirdListView.Items.Clear()
      FourthListView.Items.Clear()
      FirstListView.Items.Clear()
      SecondListView.Items.Clear()

      Explorer.Clear()

      ' pulizia dati anagrafici
      SecondDateBox.DateValue = Today.ToShortDateString
      ThirdDateBox.DateValue = Today.ToShortDateString
      FourthDateBox.DateValue = Today.ToShortDateString
      EighthDateBox.DateValue = Today.ToShortDateString
      SeventhDateBox.DateValue = Today.ToShortDateString
      SixthDateBox.DateValue = Today.ToShortDateString
      FifthDateBox.DateValue = Today.ToShortDateString
      DateBox.DateValue = Today.ToShortDateString

      ' A new entry has no row yet, so the button that opens the context menu stays off until
      ' OnLoadData finds rows.
      ConfirmButton.Enabled = False

   End Sub

   ''' <summary>
   ''' This only disables ConfirmButton, so its context menu cannot be reached during modification.
   ''' </summary>
   Private Sub ConcessionListForm_OnPrepareToModify() Handles Me.OnPrepareToModify
      '
      ' preparazione alla modifica
      '

      ConfirmButton.Enabled = False

   End Sub

   Private Sub ConcessionListForm_OnSetControls() Handles Me.OnSetControls
      '
      ' SetControls - description

      FirstComboBox.LoadData(StringTable.Resolve(-1070123517))
      SecondComboBox.LoadData(StringTable.Resolve(-1070123393))
      ThirdComboBox.LoadData(StringTable.Resolve(-1070169196))
      cbxPeriodicitaApprovazione.LoadData(StringTable.Resolve(-1070123348))

      FifthComboBox.LoadData(StringTable.Resolve(-1070123287))

      SixthComboBox.LoadData(StringTable.Resolve(-1070124766))

      ' The removal after loading assumes the query left at least one item in SeventhComboBox; on
      ' an empty list RemoveAt(0) would raise an exception.
      SeventhComboBox.LoadData(StringTable.Resolve(-1070169588))

      ' elimina il primo item della lista
      SeventhComboBox.Items.RemoveAt(0)

      Explorer.ListControl.GridLines = True

      ' Only FourthMenuItem and SeventhMenuItem are disabled here; the other items routed to
      ' mnuOnLvwComposizione stay enabled in read-only access.
      If AccessType = FormManager.FormAccess.ReadOnly Then
         ' attività di sola consultazione
         FourthMenuItem.Enabled = False
         SeventhMenuItem.Enabled = False
      End If

      ' The root caption set in the designer is replaced by its translation.
      Explorer.RootNodeDescription = AppHelper.Translate(Explorer.RootNodeDescription)

   End Sub

   '----------------------------------------------------------------------------------------------------
   '    Controls Events and functions (routine richiamate dai controlli)
   '----------------------------------------------------------------------------------------------------

#Region "      Controls Events      "

   ''' <summary>
   ''' Each node mouse click passes its mouse arguments to ShowContextMenu; ConfirmButton reaches
   ''' the same method with Nothing.
   ''' </summary>
   Private Sub Explorer_OnNodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Explorer.OnNodeMouseClick
      '
      ' mostra il menu contestuale
      ShowContextMenu(e)
   End Sub


#End Region


   ''' <summary>
   ''' The query is chosen by level. Level 1 uses the clicked node's DataRow, and level 2 uses its
   ''' parent's row plus its own. Any other level uses the current record's field instead. The level
   ''' is then kept in _currentIndex for OpenSelectedTreeItem.
   ''' </summary>
   Private Sub LoadNodeRelations(ByVal level As Integer, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Explorer.OnAfterSelect
      '
      ' Carica la ListView con tutti gli item che sono in relazione con quello cliccato
      '

      Dim db As New DBase

      db.Start(ApplicationData.DbEnv)

      Dim sql As String

      Select Case level

         Case 1 ' --- relazioni con il tipo ---
            ' The node Tag holds a DataRow from the tree bound in LoadRelatedData. IIf inserts one
            ' of two resolved fragments, the first when _isAlternateCode is True, so the query
            ' follows the flag set for the current record.
            sql = StringTable.Resolve(-1070124655) & IIf(_isAlternateCode, StringTable.Resolve(-1070178016), StringTable.Resolve(-1070177820)) & StringTable.Resolve(-1070185578) & CType(e.Node.Tag, DataRow)(StringTable.Resolve(-1070124556))

         Case 2 ' --- relazioni con il sottotipo ---
            ' A level 2 node's parent is its level 1 node. The parent row gives the same column
            ' used at level 1, and the node's own row adds a second value.
            sql = StringTable.Resolve(-1070125029) & IIf(_isAlternateCode, StringTable.Resolve(-1070178016), StringTable.Resolve(-1070177820)) & StringTable.Resolve(-1070185578) & CType(e.Node.Parent.Tag, DataRow)(StringTable.Resolve(-1070124556)) & StringTable.Resolve(-1070124263) & CType(e.Node.Tag, DataRow)(StringTable.Resolve(-1070170979))

         Case Else
            ' Deeper levels ignore e.Node entirely and key the query on the current row.
            sql = StringTable.Resolve(-1070124276) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070174640)
      End Select

      ' The list is refilled and the level stored only for a non-empty query; otherwise both keep
      ' their previous state.
      If sql <> String.Empty Then
         db.SQL(sql)
         '
         ' carica nella listview il DataTable già caricato con i valori
         '
         Explorer.ListControl.DataSource(db.GetDataTable)
         ' Set only after the list is filled, so a double-click on the list sees the level of the
         ' rows it actually shows.
         _currentIndex = level
      End If

      db.CloseDb()

      '
      db = Nothing

   End Sub

   ''' <summary>
   ''' Runs for each column the explorer adds. The column whose Tag matches one resolved name gets
   ''' width 60, and all others get 120. Every caption comes from AppHelper.GetColumnCaption using
   ''' the Tag.
   ''' </summary>
   Private Sub SetColumnWidth(ByRef e As System.Windows.Forms.ColumnHeader) Handles Explorer.OnColumnAdding
      '
      ' setta le colonne visibili sul form
      '

      Select Case e.Tag
         Case StringTable.Resolve(-1070170979)
            e.Width = 60
         Case Else
            e.Width = 120
      End Select

      e.Text = AppHelper.GetColumnCaption(e.Tag)

   End Sub

   ''' <summary>
   ''' Reads the first-column text of the single selected item. For _currentIndex 1 or 2 it opens a
   ''' ConfigurationForm keyed by that text; any other level opens a RecordDetailForm. With zero or
   ''' several items selected it returns before creating anything.
   ''' </summary>
   Private Sub OpenSelectedTreeItem() Handles Explorer.OnListViewDoubleClick
      '
      ' visualizza i dati del elemento della lista cliccato
      '

      Dim keyID As String
      Dim Frm1 As System.Windows.Forms.Form

      '
      ' se non esiste un items selezionato non fa nulla
      '
      If Explorer.ListControl.SelectedItems.Count <> 1 Then Return

      '
      ' recupera il valore da aprire
      '
      keyID = Explorer.ListControl.SelectedItems(0).Text

      Select Case _currentIndex

         Case 1, 2

            Dim objForm As New ConfigurationForm
            '
            ' controlla se la maschera non sia già aperta
            '
            For Each Frm1 In MdiParent.MdiChildren
               ' MdiChildren returns an array, so closing a matching child inside the loop does
               ' not disturb the enumeration; every open child with the new form's Name is closed
               ' before it opens.
               If Frm1.Name = objForm.Name Then
                  Frm1.Close()
               End If
            Next
            '
            ' setta la chiave della maschera da mostrare
            '
            objForm.CurrentCode = keyID
            '
            ' crea le maschere in modo interno
            '
            AppHelper.OpenChildForm(MdiParent, objForm, False)

         Case Else

            Dim objForm As New RecordDetailForm
            '
            ' controlla se la maschera non sia già aperta
            '
            For Each Frm1 In MdiParent.MdiChildren
               If Frm1.Name = objForm.Name Then
                  Frm1.Close()
               End If
            Next
            '
            ' setta la chiave della maschera da mostrare
            '
            objForm.CurrentCode = keyID
            '
            ' crea le maschere in modo interno
            '
            AppHelper.OpenChildForm(MdiParent, objForm, False)

      End Select

   End Sub

   ''' <summary>
   ''' Shared by all four lists, but only the list whose Name matches the resolved name opens a
   ''' DataEntryForm4; a double-click in the others just reads the key and ends.
   ''' </summary>
   Private Sub lvw_OnDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstListView.DoubleClick, SecondListView.DoubleClick, ThirdListView.DoubleClick, FourthListView.DoubleClick
      '
      ' Apre una form in  visualizzazione
      '
      Dim keyId As String
      Dim Frm1 As System.Windows.Forms.Form

      keyId = CType(sender, ListViewEx).SelectedItems(0).Text

      ' An empty first-column text exits before any form is created or any child closed.
      If keyId = String.Empty Then Exit Sub

      Select Case CType(sender, ListViewEx).Name
         Case StringTable.Resolve(-1070126602)
            Dim Frm As New DataEntryForm4
            '
            ' controlla se la maschera non sia già aperta
            '
            For Each Frm1 In MdiParent.MdiChildren
               If Frm1.Name = Frm.Name Then
                  Frm1.Close()
               End If
            Next
            '
            ' setta la chiave della maschera da mostrare
            '
            Frm.CurrentCode = keyId
            '
            ' crea le maschere in modo interno
            '
            AppHelper.OpenChildForm(MdiParent, Frm, False)
      End Select

   End Sub

   ''' <summary>
   ''' Header setup for these lists is left wholly to AppHelper.ApplyHeaderSettings. The explorer's
   ''' columns are sized separately in SetColumnWidth.
   ''' </summary>
   Private Sub ApplyColumnHeader(ByRef e As System.Windows.Forms.ColumnHeader) Handles FirstListView.OnColumnAdding, SecondListView.OnColumnAdding, ThirdListView.OnColumnAdding, FourthListView.OnColumnAdding
      '
      ' applica le impostazioni standard alla colonna
      '

      AppHelper.ApplyHeaderSettings(e)

   End Sub

   '***************************************************************************************************
   '  Carica e visualizza le maschere di gestione collegate
   '***************************************************************************************************

   Private Sub llbLinkRegistry(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SecondLink.LinkClicked, ThirdLink.LinkClicked
      '
      ' Chiamata dalla evento OnLinkClick dei vari LinkLabel
      '
      ' apre una form secondo il tipo specificato
      '
      Dim keyID As String
      ' The form is created for both branches. In the read branch it is handed to OpenChildForm;
      ' in the edit branch it is shown modally and disposed here.
      Dim Frm As New DataEntryForm4

      ' The link Name decides which field supplies the code and, when editing, which field and
      ' drop-down receive the returned one.
      keyID = CType(sender, LinkLabel).Name

      ' In read status the related form opens as an MDI child. Otherwise it opens as a modal
      ' dialog, so a code chosen there can be written back.
      If Status = FormManager.StatusRead Then

         ' With no row loaded there is no code to pass, so a form is opened by resolved name
         ' instead of using the instance created above.
         If rs.Rows > 0 Then
            Select Case keyID
               ' Only the two matched Names set CurrentCode; any other Name opens the form without
               ' one.
               Case StringTable.Resolve(-1070169637) : Frm.CurrentCode = rs.GetValue(StringTable.Resolve(-1070183523))
               Case StringTable.Resolve(-1070105668) : Frm.CurrentCode = rs.GetValue(StringTable.Resolve(-1070183537))
            End Select
            '
            ' crea le maschere in modo interno
            '
            AppHelper.OpenChildForm(MdiParent, Frm, False)
         Else
            ' --- dato non caricato ---
            AppHelper.OpenChildFormByName(MdiParent, StringTable.Resolve(-1070169928))
         End If


      Else
         '
         ' PREPARA IL FORM DA VISUALIZZARE
         '
         Frm.FormBorderStyle = FormBorderStyle.Fixed3D
         ' The dialog copy is fixed-bordered, centred on this form and has its EditButton hidden.
         ' Its resulting CurrentCode is read back after it closes.
         Frm.StartPosition = FormStartPosition.CenterParent

         Frm.EditButton.Visible = False

         If rs.Rows > 0 Then
            Select Case keyID
               Case StringTable.Resolve(-1070169637) : Frm.CurrentCode = rs.GetValue(StringTable.Resolve(-1070183523))
               Case StringTable.Resolve(-1070105668) : Frm.CurrentCode = rs.GetValue(StringTable.Resolve(-1070183537))
            End Select
         End If

         ' ShowDialog blocks until the dialog closes, so the check below sees the code it ended
         ' with.
         Frm.ShowDialog()

         ' verifica se la form di dettaglio ha restituito un codice
         '

         If (Status = FormManager.StatusModify Or Status = FormManager.StatusNew) AndAlso Frm.CurrentCode <> String.Empty Then
            '
            '  memorizza il codice restituito nel controllo collegato
            '
            Select Case CType(sender, LinkLabel).Name
               ' The code is stored in the row field, then the matching drop-down is reloaded with
               ' it and selected, so display and stored value agree. An empty returned code
               ' changes nothing.
               Case StringTable.Resolve(-1070169637)
                  rs.SetValue(StringTable.Resolve(-1070183523), Frm.CurrentCode)
                  DropDown.LoadData(StringTable.Resolve(-1070169940) & Frm.CurrentCode)
                  DropDown.SelectItemByData(Frm.CurrentCode)
               Case StringTable.Resolve(-1070105668)
                  rs.SetValue(StringTable.Resolve(-1070183537), Frm.CurrentCode)
                  ThirdDropDown.LoadData(StringTable.Resolve(-1070169940) & Frm.CurrentCode)
                  ThirdDropDown.SelectItemByData(Frm.CurrentCode)
            End Select
         End If

         ' Disposed only here, because in read status the instance belongs to the MDI parent
         ' through OpenChildForm.
         Frm.Dispose()

      End If


   End Sub

   ''' <summary>
   ''' Follows the pattern of llbLinkRegistry for FirstLink with a ConfigurationForm. The read
   ''' branch passes the field value without first checking rs.Rows, and the dialog hides Button56
   ''' instead of EditButton.
   ''' </summary>
   Private Sub llbMechSig(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FirstLink.LinkClicked
      '
      ' Chiamata dalla evento OnLinkClick del LinkLabel
      '
      ' apre la form di configurazione collegata
      '
      Dim Frm As New ConfigurationForm

      If Status = FormManager.StatusRead Then

         Frm.CurrentCode = rs.GetValue(StringTable.Resolve(-1070183500))
         '
         ' crea le maschere in modo interno
         '
         AppHelper.OpenChildForm(MdiParent, Frm, False)

      Else
         '
         ' PREPARA IL FORM DA VISUALIZZARE
         '
         Frm.FormBorderStyle = FormBorderStyle.Fixed3D
         Frm.StartPosition = FormStartPosition.CenterParent

         Frm.Button56.Visible = False

         If rs.Rows > 0 Then
            Frm.CurrentCode = rs.GetValue(StringTable.Resolve(-1070183500))
         End If

         Frm.ShowDialog()

         ' verifica se la form di dettaglio ha restituito un codice
         '
         If (Status = FormManager.StatusModify Or Status = FormManager.StatusNew) AndAlso Frm.CurrentCode <> String.Empty Then
            '
            rs.SetValue(StringTable.Resolve(-1070183500), Frm.CurrentCode)
            ' The reload prefix here is a different resolved string from the one OnLoadData uses
            ' for SecondDropDown.
            SecondDropDown.LoadData(StringTable.Resolve(-1070124544) & Frm.CurrentCode)
            SecondDropDown.SelectItemByData(Frm.CurrentCode)
         End If

         Frm.Dispose()

      End If

   End Sub

#Region "      Menù Popup di albero e tabella      "

   ''' <summary>
   ''' Ten menu items share this handler. Each item's Tag must convert with CInt, and
   ''' HandleMenuAction acts on the resulting number.
   ''' </summary>
   Private Sub mnuOnLvwComposizione(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstMenuItem.Click, SecondMenuItem.Click, FirstListMenuItem.Click, ThirdMenuItem.Click, FourthMenuItem.Click, EighthMenuItem.Click, SixthMenuItem.Click, NinthMenuItem.Click, FifthMenuItem.Click, SeventhMenuItem.Click

      '
      ' esegue l'azione indicata nel Tag della voce di menu
      '
      HandleMenuAction(CInt(CType(sender, ToolStripMenuItem).Tag))

   End Sub
#End Region

   '----------------------------------------------------------------------------------------------------
   '      Code Controls Events and functions (routine richiamate dal codice)
   '----------------------------------------------------------------------------------------------------

#Region "      code Controls Events      "

   ''' <summary>
   ''' Runs when SecondComboBox changes but reads the periodicity combo's selection. It exits when
   ''' ChangeByCode is set, nothing is selected, or the selected Data is empty.
   ''' </summary>
   Private Sub cbxKind_OnItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondComboBox.SelectedIndexChanged
      '
      ' imposta l'anno di approvazione basandosi sulla data di revisione corrente e 
      ' la periodicità di revisione selezionata
      '
      Dim iAggiunta As Integer
      Dim Value As String

      If ChangeByCode Then Exit Sub
      '
      ' verifica se esiste un periodo di rivisione
      '
      If CType(cbxPeriodicitaApprovazione.SelectedItem, ItemObject) Is Nothing Then Exit Sub

      If CType(cbxPeriodicitaApprovazione.SelectedItem, ItemObject).Data = String.Empty Then Exit Sub

      Value = StringTable.Resolve(-1070124475) & CType(cbxPeriodicitaApprovazione.SelectedItem, ItemObject).Data

      ' GetItem returns the looked-up value, and CDblEx makes it a Double. Storing it in an
      ' Integer rounds to the nearest whole number, with halves going to the even one: 2.5 becomes
      ' 2 and 3.5 becomes 4.
      iAggiunta = CDblEx(GetItem(Value))

      ' This handler writes DateValue, while cbxPeriodicitaApprovazione_OnItemChanged writes Value
      ' for the same sum. DateAdd by years keeps day and month where it can, so 29 February plus 1
      ' year gives 28 February.
      FourthDateBox.DateValue = DateAdd(DateInterval.Year, iAggiunta, ThirdDateBox.Value)


   End Sub

   ''' <summary>
   ''' Acts only for new entries. The selected item's Data forms a lookup, and a non-empty result
   ''' becomes ThirdDateBox. FourthDateBox is not recomputed here.
   ''' </summary>
   Private Sub cbxReazione_OnItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondDropDown.SelectedIndexChanged
      '
      ' imposta la data di revisione basandosi sull'elemento selezionato
      '
      Dim sReaz As String
      Dim Value As String

      If Status <> FormManager.StatusNew Then Exit Sub

      If CType(SecondDropDown.SelectedItem, ItemObject) Is Nothing Then Exit Sub

      Value = StringTable.Resolve(-1070124405) & CType(SecondDropDown.SelectedItem, ItemObject).Data

      ' CDate parses the text with the current culture; a non-empty result it cannot parse raises
      ' an InvalidCastException.
      sReaz = CStrEx(GetItem(Value))

      If sReaz <> String.Empty Then
         ThirdDateBox.DateValue = CDate(sReaz)
      End If

   End Sub

   ''' <summary>
   ''' Performs the same computation as cbxKind_OnItemChanged, but is fired by the periodicity combo
   ''' itself, and suppressed by ChangeByCode in the same way.
   ''' </summary>
   Private Sub cbxPeriodicitaApprovazione_OnItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FourthComboBox.SelectedIndexChanged
      '
      ' imposta l'anno di approvazione basandosi sulla data di revisione corrente e 
      ' la periodicità di revisione selezionata
      '
      Dim iAggiunta As Integer
      Dim Value As String

      If ChangeByCode Then Exit Sub
      '
      ' verifica se esiste un periodo di rivisione
      '
      If CType(cbxPeriodicitaApprovazione.SelectedItem, ItemObject) Is Nothing Then Exit Sub

      If CType(cbxPeriodicitaApprovazione.SelectedItem, ItemObject).Data = String.Empty Then Exit Sub

      Value = StringTable.Resolve(-1070124475) & CType(cbxPeriodicitaApprovazione.SelectedItem, ItemObject).Data

      ' If the lookup yields 5 and ThirdDateBox holds a date in year Y, FourthDateBox gets the
      ' same day in year Y+5. A result of 0 copies the date unchanged.
      iAggiunta = CDblEx(GetItem(Value))

      FourthDateBox.Value = DateAdd(DateInterval.Year, iAggiunta, ThirdDateBox.Value)

   End Sub

   ''' <summary>
   ''' Opens the same context menu as a node click, passing Nothing in place of mouse arguments.
   ''' </summary>
   Private Sub lvwModifica(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
      '
      ' opzione di modifica selezionata dal menu
      '
      ShowContextMenu(Nothing)

   End Sub

#End Region

   '----------------------------------------------------------------------------------------------------
   '     Private Void Functions (routine private)
   '----------------------------------------------------------------------------------------------------

#Region "      Private Void Functions      "

   ''' <summary>
   ''' Does nothing when rs has no rows. Otherwise it fills four lists with queries keyed on the
   ''' current code, and sets _isAlternateCode from a lookup. It then builds a two-table DataSet
   ''' joined by one column and binds it to the explorer tree.
   ''' </summary>
   Private Sub LoadRelatedData()
      '
      ' Carica la TreeView e setta i DataSet da utilizzare nelle query correlate
      '
      Dim Code As String
      Dim relation As DataRelation
      Dim ds As System.Data.DataSet
      Dim dt As DataTable()

      ' Created before the row check, so the early Return leaves it unstarted.
      Dim db As New DBase
      If rs.Rows = 0 Then Return

      Cursor.Current = Cursors.WaitCursor

      '
      ' legge il codice
      ' 
      Code = rs.GetValue(StringTable.Resolve(-1070170979))

      db.Start(ApplicationData.DbEnv)

      Dim Item As String

      ' --- carica la prima lista ---
      Dim sql As String = StringTable.Resolve(-1070124334) & Code & StringTable.Resolve(-1070121629) & Code
      ' The first query places Code in two positions of the same statement.
      db.SQL(sql)
      ThirdListView.DataSource(db.GetDataTable)

      ' --- carica la seconda lista ---
      sql = StringTable.Resolve(-1070121890) & Code & StringTable.Resolve(-1070174640)
      db.SQL(sql)
      FourthListView.DataSource(db.GetDataTable)

      ' --- carica la terza lista ---
      If rs.GetValue(StringTable.Resolve(-1070123751)) = StringTable.Resolve(-1070178016) Then
         ' The two branches differ only in the leading fragment. The choice depends on whether a
         ' row field equals the same resolved string that _isAlternateCode is compared with. Three
         ' fragments pass through AppHelper.Translate, so the query text carries translated words.
         sql = StringTable.Resolve(-1070121155) & AppHelper.Translate(StringTable.Resolve(-1070121043)) & _
               StringTable.Resolve(-1070120996) & AppHelper.Translate(StringTable.Resolve(-1070120961)) & _
               StringTable.Resolve(-1070120978) & AppHelper.Translate(StringTable.Resolve(-1070121443)) & _
               StringTable.Resolve(-1070121415) & rs.GetValue(StringTable.Resolve(-1070170979)) & _
               StringTable.Resolve(-1070121325)

      Else
         sql = StringTable.Resolve(-1070121311) & AppHelper.Translate(StringTable.Resolve(-1070121043)) & _
               StringTable.Resolve(-1070120996) & AppHelper.Translate(StringTable.Resolve(-1070120961)) & _
               StringTable.Resolve(-1070120978) & AppHelper.Translate(StringTable.Resolve(-1070121443)) & _
               StringTable.Resolve(-1070121415) & rs.GetValue(StringTable.Resolve(-1070170979)) & _
               StringTable.Resolve(-1070121325)

      End If

      db.SQL(sql)
      SecondListView.DataSource(db.GetDataTable)

      ' --- carica la quarta lista ---
      sql = StringTable.Resolve(-1070122665) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070122852)
      db.SQL(sql)
      FirstListView.DataSource(db.GetDataTable)

      ' --- carica i dati da visualizzare e configurare ---

      sql = StringTable.Resolve(-1070122875) & rs.GetValue(StringTable.Resolve(-1070183500))
      ' The lookup is keyed on the same field that fills SecondDropDown.
      Item = GetItem(sql)
      ' True exactly when the lookup returns that resolved string. It selects the IIf fragment in
      ' the two tree queries below and in LoadNodeRelations.
      _isAlternateCode = (Item = StringTable.Resolve(-1070178016))

      ds = New DataSet
      ' The array has three slots (indices 0 to 2), but only the first two are filled and added to
      ' the DataSet.
      dt = New DataTable(2) {}
      sql = StringTable.Resolve(-1070122802) & IIf(_isAlternateCode, StringTable.Resolve(-1070178016), StringTable.Resolve(-1070177820)) & StringTable.Resolve(-1070122088) & rs.GetValue(StringTable.Resolve(-1070183500)) & StringTable.Resolve(-1070122071) & rs.GetValue(StringTable.Resolve(-1070170979))
      db.SQL(sql)
      ' Copy produces a table with no owning DataSet; ds.Tables.Add rejects a table that already
      ' belongs to another DataSet.
      dt(0) = db.GetDataTable.Copy
      ' Each table gets its own resolved name before being added, since names must differ within
      ' one DataSet.
      dt(0).TableName = StringTable.Resolve(-1070122349)
      sql = StringTable.Resolve(-1070122362) & IIf(_isAlternateCode, StringTable.Resolve(-1070178016), StringTable.Resolve(-1070177820)) & StringTable.Resolve(-1070135863) & Code
      db.SQL(sql)
      dt(1) = db.GetDataTable.Copy
      dt(1).TableName = StringTable.Resolve(-1070136291)
      ds.Tables.Add(dt(0))
      ds.Tables.Add(dt(1))

      Dim relName As String = StringTable.Resolve(-1070136313)
      Dim Columns As System.Data.DataColumn() = New DataColumn() {dt(0).Columns(StringTable.Resolve(-1070124556))}
      Dim childColumns As System.Data.DataColumn() = New DataColumn() {dt(1).Columns(StringTable.Resolve(-1070124556))}
      ' Parent is dt(0) and child is dt(1), on the same-named column in both. This constructor
      ' creates constraints, so the Add below raises an exception if parent values repeat or a
      ' child value has no parent.
      relation = New DataRelation(relName, Columns, childColumns)

      ds.Relations.Add(relation)

      ' The relation column becomes the value member and a separate resolved column the display
      ' member, set before the DataSet is assigned.
      Explorer.ValueMember = StringTable.Resolve(-1070124556)
      Explorer.DisplayMember = StringTable.Resolve(-1070154925)

      Explorer.TreeViewDataSource = ds
      '
      db.CloseDb()

      db = Nothing

      ' The arrow cursor is restored only when the method completes normally.
      Cursor.Current = Cursors.Arrow

   End Sub
#End Region

End Class
