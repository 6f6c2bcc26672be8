Imports Digital.Controls
Imports Digital.Database
Imports Digital.Utils

Partial Public Class ConfigurationForm
    Inherits Digital.Forms.FrmBase

    Private WithEvents Label26 As Label
    Private WithEvents Label29 As Label

#Region "FORM EVENTS"

    ''' <summary>
    ''' Runs for each control the base form raises through OnTranslate. The control's current Text
    ''' is the lookup key for AppHelper.Translate, and it is replaced in place. Translating a
    ''' control a second time therefore looks up text that is already translated.
    ''' </summary>
    Private Sub TranslateControlText(ByRef e As System.Windows.Forms.Control) Handles Me.OnTranslate

        e.Text = AppHelper.Translate(e.Text)

    End Sub

    ''' <summary>
    ''' The base form passes strMsg by reference, and this handler replaces it rather than adding to
    ''' it. When both _currentCode and _currentInterment are set, the second assignment wins and
    ''' only the interment text is kept. When both are empty, strMsg reaches the caller unchanged.
    ''' </summary>
    Private Sub AppendStatusText(ByRef strMsg As String) Handles Me.OnCustomInit

        If _currentCode <> String.Empty Then
            strMsg = StringTable.Resolve(-1070120016) & _currentCode
        End If

        If _currentInterment <> String.Empty Then
            strMsg = StringTable.Resolve(-1070081973) & _currentInterment
        End If

    End Sub

    ''' <summary>
    ''' Setting bCancel to True stops the delete. Two counts keyed on the same field of rs are
    ''' checked in order. A count of zero passes silently. A positive count asks the user, and
    ''' answering No cancels at once, so the second check runs only after a zero count or a Yes.
    ''' </summary>
    Private Sub ConfirmProceed(ByRef bCancel As Boolean) Handles Me.OnDelete

        Dim iCount As Integer
        Dim sSQL As String

        sSQL = StringTable.Resolve(-1070081924) & rs.GetValue(StringTable.Resolve(-1070170979))
        ' The lookup is expected to return a number as text. For example, "3" becomes 3 and leads
        ' to the prompt below.
        iCount = CInt(Utils.GetItem(sSQL))
        ' AndAlso means the question is shown only when the count is positive. The count sits
        ' between two resolved fragments, for example 3 gives prefix & "3" & suffix.
        If iCount > 0 AndAlso AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070181537) & iCount & StringTable.Resolve(-1070081862), _
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145)) = MsgBoxResult.No Then
            bCancel = True
            Exit Sub
        End If

        ' Same pattern as above, with a second count query and a different closing fragment in the
        ' message.
        sSQL = StringTable.Resolve(-1070081259) & rs.GetValue(StringTable.Resolve(-1070170979))
        iCount = CInt(Utils.GetItem(sSQL))
        If iCount > 0 AndAlso AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070181537) & iCount & StringTable.Resolve(-1070081185), _
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145)) = MsgBoxResult.No Then
            bCancel = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Handles OnInsertModifyData, where bIsNew is True for an insert. On insert, the record first
    ''' gets a sequence number and six generated codes. Then, for both inserts and edits, three
    ''' values are copied into rs from the record picked in each of DropDown23, DropDown24 and
    ''' DropDown25. One DBase connection serves all three lookups and is closed at the end.
    ''' </summary>
    Private Sub LoadRecordData(ByVal bIsNew As Boolean) _
        Handles Me.OnInsertModifyData

        Dim rsApp As DBase
        Dim idCombo As String
        Dim sSQL As String

        ' Only a new record gets a sequence number and codes, so an edit keeps the values it
        ' already has.
        If bIsNew = True Then

            NumberBox01.Value = CStr(AppHelper.GetNextSequence(TableName))
            ' Each call pairs one number control with one date control, using the same resolved
            ' argument each time. Swapping a pair changes which date a code is built from.
            DatabaseMaintenance.BuildNumberCode(Number18, Date43, StringTable.Resolve(-1070171682))
            DatabaseMaintenance.BuildNumberCode(Number15, Date44, StringTable.Resolve(-1070171682))
            DatabaseMaintenance.BuildNumberCode(Number4, Date46, StringTable.Resolve(-1070171682))
            DatabaseMaintenance.BuildNumberCode(Number8, Date45, StringTable.Resolve(-1070171682))
            DatabaseMaintenance.BuildNumberCode(NumberBox04, Date48, StringTable.Resolve(-1070171682))
            DatabaseMaintenance.BuildNumberCode(NumberBox05, Date47, StringTable.Resolve(-1070171682))

        End If

        ' A separate DBase is used for the lookups, so rs stays on the record being saved.
        rsApp = New DBase
        rsApp.Start(Digital.ApplicationData.DbEnv)
        rsApp.FillSchema = False

        ' Each drop-down must have a selected ItemObject, because its Data is the key appended to
        ' the lookup query.
        idCombo = CType(DropDown23.SelectedItem, ItemObject).Data
        sSQL = StringTable.Resolve(-1070120018) & idCombo

        rsApp.SQL(sSQL)
        ' The same three source fields are read after each lookup. Each drop-down writes them to
        ' its own three target fields in rs.
        rs.SetValue(StringTable.Resolve(-1070154929), rsApp.GetValue(StringTable.Resolve(-1070180115)))
        rs.SetValue(StringTable.Resolve(-1070119956), rsApp.GetValue(StringTable.Resolve(-1070158577)))
        rs.SetValue(StringTable.Resolve(-1070120432), rsApp.GetValue(StringTable.Resolve(-1070161161)))

        idCombo = CType(DropDown24.SelectedItem, ItemObject).Data
        sSQL = StringTable.Resolve(-1070120018) & idCombo

        rsApp.SQL(sSQL)
        rs.SetValue(StringTable.Resolve(-1070120434), rsApp.GetValue(StringTable.Resolve(-1070180115)))
        rs.SetValue(StringTable.Resolve(-1070120385), rsApp.GetValue(StringTable.Resolve(-1070158577)))
        rs.SetValue(StringTable.Resolve(-1070120413), rsApp.GetValue(StringTable.Resolve(-1070161161)))

        idCombo = CType(DropDown25.SelectedItem, ItemObject).Data
        sSQL = StringTable.Resolve(-1070120018) & idCombo

        rsApp.SQL(sSQL)
        rs.SetValue(StringTable.Resolve(-1070154896), rsApp.GetValue(StringTable.Resolve(-1070180115)))
        rs.SetValue(StringTable.Resolve(-1070081102), rsApp.GetValue(StringTable.Resolve(-1070158577)))
        rs.SetValue(StringTable.Resolve(-1070081114), rsApp.GetValue(StringTable.Resolve(-1070161161)))
        ' Closed only once all three lookups are done.
        rsApp.CloseDb()
        rsApp = Nothing

    End Sub

    ''' <summary>
    ''' Handles OnLoadData. It shows the wait cursor and disables TaxButton. When rs has a row, it
    ''' fills the three drop-downs, four list views and the picture box. When rs is empty, it only
    ''' disables Button56. One DBase is reused for all list queries, then closed, and the cursor is
    ''' restored.
    ''' </summary>
    Private Sub LoadFormData() Handles Me.OnLoadData

        Dim RsList As DBase = New DBase

        Me.Cursor = Cursors.WaitCursor
        TaxButton.Enabled = False

        RsList.Start(Digital.ApplicationData.DbEnv)
        RsList.FillSchema = False

        If rs.Rows > 0 Then

            ' The load query ends with the stored key, and SelectItemByData then selects that same
            ' key. This way each drop-down shows the value the record holds.
            DropDown23.LoadData(StringTable.Resolve(-1070120367) & rs.GetValue(StringTable.Resolve(-1070106403)))
            DropDown23.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070106403)))

            DropDown24.LoadData(StringTable.Resolve(-1070120367) & rs.GetValue(StringTable.Resolve(-1070106492)))
            DropDown24.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070106492)))

            DropDown25.LoadData(StringTable.Resolve(-1070120367) & rs.GetValue(StringTable.Resolve(-1070072950)))
            DropDown25.SelectItemByData(rs.GetValue(StringTable.Resolve(-1070072950)))

            Button56.Enabled = True

            Dim sOldIdDocument As String
            Dim sSQL As String
            ' The list starts with this record's key and grows as the old-id chain is followed
            ' below.
            Dim sTableList As String = rs.GetValue(StringTable.Resolve(-1070170979))

            sOldIdDocument = rs.GetValue(StringTable.Resolve(-1070081068))
            If sOldIdDocument <> String.Empty Then
                ' Each pass appends the current old id after a separator and then looks up the
                ' next old id. The loop ends only when a lookup returns an empty string. For
                ' example, record 10 whose old id is 7, and whose chain then gives 4 and then "",
                ' produces the list 10, 7, 4 joined by the separator.
                Do While sOldIdDocument <> String.Empty
                    sTableList = sTableList & StringTable.Resolve(-1070183041) & sOldIdDocument
                    sSQL = StringTable.Resolve(-1070081082) & sOldIdDocument
                    sOldIdDocument = Utils.GetItem(sSQL)
                Loop

                ' With a chain, the whole list is wrapped between two fragments. Without one, a
                ' different query takes the single key.
                sSQL = StringTable.Resolve(-1070081534) & sTableList & StringTable.Resolve(-1070095014)
            Else
                sSQL = StringTable.Resolve(-1070094983) & sTableList
            End If

            RsList.SQL(sSQL)
            ListView29.DataSource(RsList.GetDataTable())

            ' ListView34 is keyed on a different field than the other lists. It is the same field
            ' that EnterEditMode saves as _originalCode and that SaveChanges compares.
            sSQL = StringTable.Resolve(-1070095203) & rs.GetValue(StringTable.Resolve(-1070155029))
            RsList.SQL(sSQL)
            ListView34.DataSource(RsList.GetDataTable())

            sSQL = StringTable.Resolve(-1070094507) & rs.GetValue(StringTable.Resolve(-1070170979))
            RsList.SQL(sSQL)
            ListView36.DataSource(RsList.GetDataTable())

            sSQL = StringTable.Resolve(-1070094340) & rs.GetValue(StringTable.Resolve(-1070170979))
            RsList.SQL(sSQL)
            ListView38.DataSource(RsList.GetDataTable())

            ' The picture is shown only when the record names a file. The path is StartupPath,
            ' then the separator, then the stored file name.
            If rs.GetValue(StringTable.Resolve(-1070119697)) <> String.Empty Then
                PictureBox42.ImageLocation = AppHelper.Settings.StartupPath & StringTable.Resolve(-1070176594) & rs.GetValue(StringTable.Resolve(-1070119697))
                PictureBox42.Visible = True
            Else
                PictureBox42.ImageLocation = String.Empty
                PictureBox42.Visible = False
            End If

            ' Button41.Tag carries the image path, which is empty when there is no image.
            ' SaveChanges reads it as the copy source, and BrowseImageFile replaces it.
            Button41.Tag = PictureBox42.ImageLocation

        Else
            ' TaxButton stays disabled here as well, because it was turned off before the row
            ' check.
            Button56.Enabled = False
        End If

        RsList.CloseDb()
        RsList = Nothing

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Handles OnNewData. NumberBox01 holds -1 until LoadRecordData, on insert, replaces it with
    ''' the next sequence number.
    ''' </summary>
    Private Sub ResetToNewRecord() Handles Me.OnNewData

        NumberBox01.Value = -1

        NumberBox01.ReadOnly = True
        TabControl01.SelectedIndex = 0
        ' Filled from the same _currentInterment that AppendStatusText shows in the status
        ' message.
        NumberBox02.Value = _currentInterment

        ' Picks the second entry, so this depends on the order in which ComboBox03 loads its items
        ' in InitializeControls.
        ComboBox03.SelectedIndex = 1

        Button56.Enabled = False
        ' Both new and edit modes lock Text39 and enable TaxButton. Text39 is then filled only
        ' through BrowseImageFile.
        Text39.ReadOnly = True
        TaxButton.Enabled = True

    End Sub

    Private Sub EnterEditMode() Handles Me.OnPrepareToModify

        ' Kept so that SaveChanges can tell whether this field changed during the edit.
        _originalCode = rs.GetValue(StringTable.Resolve(-1070155029))

        Button56.Enabled = False
        Text39.ReadOnly = True
        TaxButton.Enabled = True

    End Sub

    Private Sub InitializeControls() Handles Me.OnSetControls

        ' Three fixed entries are added. Each has translated display text and a resolved data
        ' value, while the other combo boxes load their items from queries.
        ComboBox01.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118024)), StringTable.Resolve(-1070176520)))
        ComboBox01.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118026)), StringTable.Resolve(-1070176528)))
        ComboBox01.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070118044)), StringTable.Resolve(-1070193618)))

        ComboBox02.LoadData(StringTable.Resolve(-1070094594))
        ComboBox03.LoadData(StringTable.Resolve(-1070096126))
        ComboBox04.LoadData(StringTable.Resolve(-1070096055))
        ComboBox05.LoadData(StringTable.Resolve(-1070095951))
        ComboBox2.LoadData(StringTable.Resolve(-1070096359))
        ComboBox54.LoadData(StringTable.Resolve(-1070096257))
        ComboBox52.LoadData(StringTable.Resolve(-1070096255))
        ComboBoxEx9.LoadData(StringTable.Resolve(-1070117960))

        Dim sWhere As String

        sWhere = StringTable.Resolve(-1070118226)

        ' The lookup result is stored in the button's Tag. The button is shown only when the
        ' result is non-empty; otherwise its visibility is left as it was.
        ImportButton.Tag = Utils.GetItem(sWhere)
        If ImportButton.Tag <> String.Empty Then
            ImportButton.Visible = True
        End If

        ' TaxButton is made visible only for the one user name compared here, and stays as
        ' designed for everyone else.
        If AppHelper.Settings.CurrentUser = StringTable.Resolve(-1070115555) Then
            TaxButton.Visible = True
        End If

        ' With read-only access, MenuItem59 is disabled so its actions cannot be started.
        If AccessType = Digital.Forms.FormManager.FormAccess.ReadOnly Then
            MenuItem59.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Handles OnUpdateData. When the save is not aborted and the field differs from _originalCode,
    ''' it looks up a document list for this record, informs the user, then looks up the list for
    ''' the original code. The image copy at the end runs even when the save was aborted.
    ''' </summary>
    Private Sub SaveChanges(ByVal bAborted As Boolean) _
        Handles Me.OnUpdateData

        Dim sNewIdDocumentList As String
        Dim sSQL As String
        Dim sOldIdDocument As String

        If bAborted = False AndAlso rs.GetValue(StringTable.Resolve(-1070155029)) <> _originalCode Then

            sSQL = StringTable.Resolve(-1070096172) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070095537)
            sNewIdDocumentList = Utils.GetItem(sSQL)
            ' The information message appears whenever the lookup found a non-empty list.
            If sNewIdDocumentList <> String.Empty Then
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070095443) & sNewIdDocumentList & StringTable.Resolve(-1070095371), _
                    MsgBoxStyle.Information, StringTable.Resolve(-1070178145))
            End If

            sSQL = StringTable.Resolve(-1070095868) & _originalCode & StringTable.Resolve(-1070095537)
            sOldIdDocument = Utils.GetItem(sSQL)

            ' When the two lists differ, the update runs only after the user answers Yes. For
            ' example, a new list "5" and an old list "" differ, so the user is asked.
            If sNewIdDocumentList <> String.Empty And _
                sNewIdDocumentList <> sOldIdDocument Then

                If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070095675) & sNewIdDocumentList & _
                    StringTable.Resolve(-1070093045) & _originalCode & _
                    StringTable.Resolve(-1070093021) & rs.GetValue(StringTable.Resolve(-1070155029)) & _
                    StringTable.Resolve(-1070112275), _
                    MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145)) = MsgBoxResult.Yes Then

                    sSQL = StringTable.Resolve(-1070092940) & _
                        rs.GetValue(StringTable.Resolve(-1070155029)) & _
                        StringTable.Resolve(-1070125420) & sNewIdDocumentList
                    Utils.ExecuteQuery(sSQL)

                End If

            End If

            ' When the lists match, the same update runs without asking. For example, "5" against
            ' "5" runs directly, and an empty new list runs neither update.
            If sNewIdDocumentList <> String.Empty And _
                sNewIdDocumentList = sOldIdDocument Then

                sSQL = StringTable.Resolve(-1070092940) & _
                    rs.GetValue(StringTable.Resolve(-1070155029)) & _
                    StringTable.Resolve(-1070125420) & sNewIdDocumentList
                Utils.ExecuteQuery(sSQL)

            End If

        End If

        ' The chosen image is copied into the StartupPath folder under the name in Text39. This
        ' happens only when both a name and a source path exist and the target file is missing, so
        ' an existing file is never overwritten. A failed copy shows a warning, and the saved
        ' record is left as it is.
        If Text39.Text <> String.Empty And Button41.Tag <> String.Empty AndAlso _
            Not System.IO.File.Exists(AppHelper.Settings.StartupPath & StringTable.Resolve(-1070176594) & Text39.Text) Then
            Try
                System.IO.File.Copy(CStr(Button41.Tag), AppHelper.Settings.StartupPath & StringTable.Resolve(-1070176594) & Text39.Text)
            Catch ex As System.Exception
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070115574) & Button41.Tag & StringTable.Resolve(-1070115504) _
                    & AppHelper.Settings.StartupPath, MsgBoxStyle.Exclamation, _
                    StringTable.Resolve(-1070178145))
            End Try
        End If

    End Sub

    Private Sub OpenLinkTarget(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel01.LinkClicked

        ' Outside modify and new states, the link opens CemeteryMapForm at the id looked up from
        ' this record. If the lookup finds none, only a warning is shown.
        If Status <> Digital.Forms.FormManager.StatusModify And Status <> Digital.Forms.FormManager.StatusNew Then
            Dim fr As CemeteryMapForm = New CemeteryMapForm
            Dim sIdDocument As String
            Dim sSQL As String

            sSQL = StringTable.Resolve(-1070108110) & rs.GetValue(StringTable.Resolve(-1070155029))
            sIdDocument = Utils.GetItem(sSQL)
            If sIdDocument <> String.Empty Then
                fr.SelectedCode = Utils.CIntEx(sIdDocument)
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), fr, True)
            Else
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114378), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
            End If
        Else

            ' In modify or new state, a RecordPickerDialog is opened instead, to fill NumberBox02.
            Dim sCodice As String
            Dim sSQL As String

            sSQL = StringTable.Resolve(-1070092922)
            sCodice = Utils.GetItem(sSQL)

            If sCodice = StringTable.Resolve(-1070177820) Then
                Dim dlg As New RecordPickerDialog
                dlg.WindowState = FormWindowState.Maximized
                dlg.ShowDialog()
                ' A positive IdRecord means a record was picked. Zero or less clears NumberBox02
                ' instead.
                If dlg.IdRecord > 0 Then
                    NumberBox02.Value = dlg.IdRecord
                Else
                    NumberBox02.Text = String.Empty
                End If
                dlg.Dispose()
            Else
                Dim dlg As New RecordPickerDialog
                dlg.WindowState = FormWindowState.Maximized
                dlg.ShowDialog()
                If dlg.IdRecord > 0 Then
                    NumberBox02.Value = dlg.IdRecord
                Else
                    NumberBox02.Text = String.Empty
                End If
                dlg.Dispose()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Serves three links, and each link's Tag names the rs field it updates. In status 0 or 3 a
    ''' DataEntryForm opens as a non-modal child. In status 1 or 2 it opens modally, and afterwards
    ''' its NumberBox1 value is written to the tagged field, whatever the user did in the dialog.
    ''' </summary>
    Private Sub EditLinkedItem(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles LinkLabel2.LinkClicked, LinkLabel3.LinkClicked, LinkLabel4.LinkClicked

        Dim llCurrent As LinkLabel

        llCurrent = CType(sender, LinkLabel)

        Select Case Status
            Case 0, 3
                Dim frNew As New DataEntryForm
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), frNew, False)

            Case 1, 2
                Using fr As New DataEntryForm
                    fr.FormBorderStyle = FormBorderStyle.Fixed3D
                    fr.ShowDialog()

                    Dim cbo As DropDownEx = Nothing
                    Dim iNewId As Integer = CInt(fr.NumberBox1.Value)
                    rs.SetValue(CStr(llCurrent.Tag), CStr(iNewId))

                    ' The tags are compared with the same field keys LoadFormData uses to choose
                    ' the drop-downs. A tag that matches none of them updates rs only.
                    Select Case llCurrent.Tag
                        Case StringTable.Resolve(-1070106403)
                            cbo = DropDown23
                        Case StringTable.Resolve(-1070106492)
                            cbo = DropDown24
                        Case StringTable.Resolve(-1070072950)
                            cbo = DropDown25
                    End Select

                    If Not cbo Is Nothing Then
                        ' The drop-down is reloaded with the new id so that it shows the item just
                        ' written to rs.
                        cbo.LoadData(StringTable.Resolve(-1070120367) & iNewId)
                        cbo.SelectItemByData(CStr(iNewId))
                    End If
                End Using

        End Select

    End Sub

    Private Sub ShowContextMenuOnClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click

        ShowContextMenu(Nothing)

    End Sub

    Private Sub BrowseImageFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click

        ' Only new and modify states allow choosing an image. The Tag is cleared first, so
        ' cancelling leaves no copy source.
        If Status = Digital.Forms.FormManager.StatusNew Or Status = Digital.Forms.FormManager.StatusModify Then

            Dim oFileDialog As New OpenFileDialog
            oFileDialog.Title = StringTable.Resolve(-1070092804)
            oFileDialog.Filter = StringTable.Resolve(-1070115429)

            Button41.Tag = String.Empty

            If oFileDialog.ShowDialog() = DialogResult.OK Then
                Dim sFileName As String
                ' The stored name is the text after the last separator, the same separator used to
                ' build image paths under StartupPath.
                sFileName = oFileDialog.FileName.Substring(oFileDialog.FileName.LastIndexOf(StringTable.Resolve(-1070176594)) + 1)
                Text39.Text = sFileName
                PictureBox42.ImageLocation = oFileDialog.FileName
                PictureBox42.Visible = True
                Button41.Tag = oFileDialog.FileName
            Else
                Text39.Text = String.Empty
                Button41.Tag = String.Empty
                ' On cancel, the name, Tag and image location are cleared, but the picture box's
                ' visibility is left unchanged.
                PictureBox42.ImageLocation = Nothing
            End If
            oFileDialog.Dispose()

        End If

    End Sub

    Private Sub OnImportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportButton.Click

        ImportRecord()

    End Sub

    Private Sub OnCalculateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxButton.Click

        CalculateCode()

    End Sub

    Private Sub OpenSelectedRecord(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView34.DoubleClick

        ' Only in read state; in any other state the user is informed and nothing opens.
        If Status <> Digital.Forms.FormManager.StatusRead Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114820), MsgBoxStyle.Information, StringTable.Resolve(-1070178145))
            Exit Sub
        End If

        Dim fr As ConcessionListForm
        ' The child form is opened by name and cast. It is then given the first selected row's
        ' text between two fragments, so a selected row is required.
        fr = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), StringTable.Resolve(-1070154831)), ConcessionListForm)
        fr.Open(Me, StringTable.Resolve(-1070093287) & _
                ListView34.SelectedItems(0).Text & StringTable.Resolve(-1070174640))

    End Sub

#End Region

    ''' <summary>
    ''' The column headers of all four lists go through AppHelper.ApplyHeaderSettings.
    ''' </summary>
    Private Sub SortColumnHeader(ByRef e As ColumnHeader) Handles ListView29.OnColumnAdding, ListView34.OnColumnAdding, ListView36.OnColumnAdding, ListView38.OnColumnAdding

        AppHelper.ApplyHeaderSettings(e)

    End Sub

    Private Sub OpenImageFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox42.DoubleClick

        ' The image opens only when rs has a row and names a file. It uses the stored name, not a
        ' file just chosen in BrowseImageFile.
        If rs.Rows <> 0 Then
            If rs.GetValue(StringTable.Resolve(-1070119697)) = String.Empty Then
                Exit Sub
            End If

            Dim p As New System.Diagnostics.ProcessStartInfo

            p.FileName = AppHelper.Settings.StartupPath & StringTable.Resolve(-1070176594) & rs.GetValue(StringTable.Resolve(-1070119697))
            p.UseShellExecute = True
            p.WorkingDirectory = AppHelper.Settings.StartupPath

            ' Process.Start can return Nothing when the shell hands the file to an already running
            ' program, so the handle is disposed only if one came back.
            Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(p)
            If proc IsNot Nothing Then
                proc.Dispose()
            End If
        End If

    End Sub

End Class
