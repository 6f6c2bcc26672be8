' Lets other forms open concessions by an ID, and runs context-menu actions on the current row.
' Open and OpenEx choose a query by the caller form's Name and act only while Status is read or
' grid. They run the query into rs, then either load the rows found or trigger the new-record
' button and preselect the related row in a dropdown. ShowContextMenu opens the menu only outside
' modify and new status, and only when rs has rows. HandleMenuAction runs the chosen numbered
' action on the current row and calls RefreshData when something may have changed.
Imports Digital.Utils

Partial Public Class ConcessionListForm
    Inherits Digital.Forms.FrmBase

    ''' <summary>
    ''' Value is an ID passed by the caller, and its meaning depends on FrmCaller.Name. Callers
    ''' whose names match no case are ignored, and every branch does nothing unless Status is read
    ''' or grid.
    ''' </summary>
    Public Sub Open(ByVal FrmCaller As Form, ByVal Value As String)
        Dim Q As String
        Select Case FrmCaller.Name
            Case "Frm102"
                If (Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid) Then
                    ' For this caller the first character tags the ID: "M" searches IdDefunto,
                    ' IdTomba and IdLoculo, "R" searches IdRichiedente, and any other letter does
                    ' nothing. For example, "R42" becomes "42" and the query ends in WHERE
                    ' IdRichiedente =42. An empty Value throws from Substring.
                    Dim c As String = Value.Substring(0, 1)
                    If c = "M" Then
                        Value = Value.Substring(1)
                        ' The same stripped ID is compared with all three columns, and a further
                        ' clause from the string table is appended.
                        Q = "SELECT * FROM " & TableName & " WHERE IdDefunto = " & Value & " AND IdTomba = " & Value & " AND IdLoculo = " & Value & StringTable.Resolve(-1070174640)
                        rs.SQL(Q)
                        ' With no matching concession, the new button action runs and the person is then
                        ' preselected in the dropdown. Otherwise the existing rows are loaded.
                        If rs.Rows = 0 Then
                            ButtonsClick(Digital.Forms.FormManager.IdNew)
                            ' The dropdown is loaded with only the row whose IdRecord equals the
                            ' ID, so SelectItemByData has exactly that one item to pick in the new
                            ' record.
                            SecondDropDown.LoadData("SELECT IdRecord,(COGNOME || ' ' || NOME) AS DESCR FROM Tab102Defunti WHERE IdRecord = " & Value)
                            SecondDropDown.SelectItemByData(Value)
                        Else
                            LoadData()
                        End If
                    ElseIf c = "R" Then
                        Value = Value.Substring(1)
                        ' On a miss this path preselects the Tab102Richiedenti row in DropDown
                        ' instead of SecondDropDown.
                        Q = "SELECT * FROM " & TableName & " WHERE IdRichiedente =" & Value
                        rs.SQL(Q)
                        If rs.Rows = 0 Then
                            ButtonsClick(Digital.Forms.FormManager.IdNew)
                            DropDown.LoadData("SELECT IdRecord,(COGNOME || ' ' || NOME) AS DESCR FROM Tab102Richiedenti WHERE IdRecord = " & Value)
                            DropDown.SelectItemByData(Value)
                        Else
                            LoadData()
                        End If
                    End If
                End If
            Case "Frm119"
                If (Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid) Then
                    ' The query matches IdProprietario and places a second copy of the ID between
                    ' two string-table fragments. On a miss, the Tab102Defunti row is preselected
                    ' in SecondDropDown, as on the "M" path.
                    Q = "SELECT * FROM " & TableName & " WHERE IdProprietario = " & Value & StringTable.Resolve(-1070136410) & Value & StringTable.Resolve(-1070160875)
                    rs.SQL(Q)
                    If rs.Rows = 0 Then
                        ButtonsClick(Digital.Forms.FormManager.IdNew)
                        SecondDropDown.LoadData("SELECT IdRecord,(COGNOME || ' ' || NOME) AS DESCR FROM Tab102Defunti WHERE IdRecord = " & Value)
                        SecondDropDown.SelectItemByData(Value)
                    Else
                        LoadData()
                    End If
                End If
            ' Callers named "Frm103" or the name from the string table share one lookup by
            ' IdRichiedente with an extra clause. On a miss they preselect from Tab102Richiedenti.
            Case StringTable.Resolve(-1070120046), "Frm103"
                If (Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid) Then
                    Q = "SELECT * FROM " & TableName & " WHERE IdRichiedente = " & Value & StringTable.Resolve(-1070136767) & Value & StringTable.Resolve(-1070174640)
                    rs.SQL(Q)
                    If rs.Rows = 0 Then
                        ButtonsClick(Digital.Forms.FormManager.IdNew)
                        DropDown.LoadData("SELECT IdRecord,(COGNOME || ' ' || NOME) AS DESCR FROM Tab102Richiedenti WHERE IdRecord = " & Value)
                        DropDown.SelectItemByData(Value)
                    Else
                        LoadData()
                    End If
                End If
            ' Five more caller names match IdRichiedente alone, then either load the rows or start
            ' a new record as above.
            Case StringTable.Resolve(-1070136658), StringTable.Resolve(-1070136613), StringTable.Resolve(-1070136632), StringTable.Resolve(-1070136635), StringTable.Resolve(-1070136590)
                If (Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid) Then
                    Q = "SELECT * FROM " & TableName & " WHERE IdRichiedente =" & Value
                    rs.SQL(Q)
                    If rs.Rows = 0 Then
                        ButtonsClick(Digital.Forms.FormManager.IdNew)
                        DropDown.LoadData("SELECT IdRecord,(COGNOME || ' ' || NOME) AS DESCR FROM Tab102Richiedenti WHERE IdRecord = " & Value)
                        DropDown.SelectItemByData(Value)
                    Else
                        LoadData()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles a single caller name. The query and the dropdown source are built wholly from
    ''' string-table fragments around the ID, and a miss preselects in SecondDropDown.
    ''' </summary>
    Public Sub OpenEx(ByVal FrmCaller As Form, ByVal Value As String)
        Dim Q As String
        Select Case FrmCaller.Name
            Case StringTable.Resolve(-1070136632)
                If (Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid) Then
                    Q = "SELECT * FROM " & TableName & StringTable.Resolve(-1070136593) & Value & StringTable.Resolve(-1070174640)
                    rs.SQL(Q)
                    If rs.Rows = 0 Then
                        ButtonsClick(Digital.Forms.FormManager.IdNew)
                        SecondDropDown.LoadData(StringTable.Resolve(-1070133980) & Value & StringTable.Resolve(-1070174640))
                        SecondDropDown.SelectItemByData(Value)
                    Else
                        LoadData()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' HandleMenuAction calls this after any dialog or statement that may alter the current row.
    ''' </summary>
    Public Sub RefreshData()
        ' Delegates to the refresh button action.
        ButtonsClick(Digital.Forms.FormManager.IdRefresh)
    End Sub

    ''' <summary>
    ''' The menu never appears in modify or new status, or when rs is empty. With no mouse event it
    ''' is anchored to ConfirmButton at offset (0,0) and opens above and to the right. With an
    ''' event, only a right click opens it.
    ''' </summary>
    Private Sub ShowContextMenu(ByVal e As MouseEventArgs)
        If Status <> Digital.Forms.FormManager.StatusModify And Status <> Digital.Forms.FormManager.StatusNew Then
            If e Is Nothing Then
                If rs.Rows > 0 Then
                    Dim p As Point = New Point()
                    ContextMenu.Show(ConfirmButton, p, ToolStripDropDownDirection.AboveRight)
                End If
            Else
                If e.Button = MouseButtons.Right And rs.Rows > 0 Then
                    ' The screen position is shifted right by the menu width: a cursor at (300,
                    ' 200) with a menu 150 wide shows the menu at (450, 200).
                    Dim p As Point = New Point(MousePosition.X + ContextMenu.Width, MousePosition.Y)
                    ContextMenu.Show(p)
                End If
            End If
        End If
    End Sub

    Public Property CurrentCode() As String
        Get
            ' The value is read from the current row of rs.
            Return rs.GetValue("IdRecord")
        End Get
        Set(ByVal value As String)
            _currentCode = value
        End Set
    End Property

    ''' <summary>
    ''' e is the menu item number from 1 to 10, and other numbers do nothing. The empty check shows
    ''' a message and returns first, so every case below can read IdRecord from the current row.
    ''' </summary>
    Private Sub HandleMenuAction(ByVal e As Integer)
        If rs.Rows = 0 Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070136271), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If
        Dim q, v As String
        Select Case e
            Case 1
                Dim fdi As New RecordLinkForm

                ' The list is refreshed only when the dialog reports Changed, and the dialog is
                ' disposed after it closes.
                fdi.IdRecord = rs.GetValue("IdRecord")
                AppHelper.ShowFormDialog(fdi)
                If fdi.Changed Then RefreshData()
                fdi.Dispose()
            Case 2
                Dim Frm As New DeceasedLinkForm
                ' This follows the pattern of case 1, but the dialog also receives IdDefunto and
                ' is made sizable with Tag "IsFolder" before it is shown.
                Frm.Tag = "IsFolder"
                Frm.FormBorderStyle = FormBorderStyle.Sizable
                Frm.IdRecord = rs.GetValue("IdRecord")
                Frm.IdDefunto = rs.GetValue("IdDefunto")
                AppHelper.ShowFormDialog(Frm)
                If Frm.Changed Then RefreshData()
                Frm.Dispose()
            Case 3
                Dim d As New RecordPickerDialog
                d.WindowState = FormWindowState.Maximized
                d.ShowDialog()
                ' An IdRecord above zero means a record was picked, and the statement combines the
                ' current IdRecord with the picked one. Zero or less skips both the write and the
                ' refresh.
                If d.IdRecord > 0 Then
                    q = StringTable.Resolve(-1070180889) & rs.GetValue("IdRecord") & StringTable.Resolve(-1070183041) & d.IdRecord.ToString & StringTable.Resolve(-1070174640)
                    Utils.ExecuteQuery(q)
                    RefreshData()
                End If
                d.Dispose()
            Case 4
                Dim fdi As New RecordLinkForm2
                fdi.IdRecord = rs.GetValue("IdRecord")
                AppHelper.ShowFormDialog(fdi)
                If fdi.Changed Then RefreshData()
                fdi.Dispose()
            Case 5 'DELETE
                If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070136241), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Cancel Then Exit Sub
                ' Cancel returns early. After confirmation, InsertRecordSet returns an integer id
                ' whose record set is loaded into rs and shown. The form then enters modify status
                ' with the description locked and the confirm button disabled.
                Dim id As Integer = DatabaseMaintenance.InsertRecordSet(rs.GetValue("IdRecord"))
                q = StringTable.Resolve(-1070136075) & id.ToString
                rs.SQL(q)
                LoadData()
                PrepareToModify()
                Status = Digital.Forms.FormManager.StatusModify
                DescriptionTextBox.ReadOnly = True
                ConfirmButton.Enabled = False
                BackGroundColor()
            Case 6
                Dim Frm As New ItemQuantityForm
                ' Finally disposes the dialog even if showing it throws. The statements below run
                ' whatever the dialog returned.
                Try
                    Frm.IdConc = rs.GetValue("IdRecord")
                    AppHelper.ShowFormDialog(Frm)
                Finally
                    If Frm IsNot Nothing Then Frm.Dispose()
                End Try

                q = "DELETE * FROM Tab612Subentro WHERE IdConcessione = " & rs.GetValue("IdRecord")
                Utils.ExecuteQuery(q)
                ' Outside SQLite, Defunto is set directly: False when Tipo is "C", and True for
                ' any other Tipo. SQLite gets one combined statement instead.
                If AppHelper.Settings.ServerType <> ServerTypeEnum.SQLite Then
                    If rs.GetValue("Tipo") = "C" Then
                        q = "UPDATE Tab601Concessioni SET Defunto = False WHERE IdRecord = " & rs.GetValue("IdRecord")
                    Else
                        q = "UPDATE Tab601Concessioni SET Defunto = True WHERE IdRecord = " & rs.GetValue("IdRecord")
                    End If
                Else
                    ' This is a template with "@" as the placeholder. Each branch substitutes
                    ' three different fragments and joins the three copies with further
                    ' string-table text, ending with the IdRecord.
                    v = "UPDATE Tab601Concessioni SET Defunto @ WHERE IdRecord = " & rs.GetValue("IdRecord") & StringTable.Resolve(-1070174640)
                    If rs.GetValue("Tipo") = "C" Then
                        q = StringTable.Resolve(-1070137061) &
                            v.Replace("@", StringTable.Resolve(-1070123036)) & StringTable.Resolve(-1070137034) &
                            v.Replace("@", StringTable.Resolve(-1070123499)) & StringTable.Resolve(-1070136999) &
                            v.Replace("@", StringTable.Resolve(-1070123017)) & StringTable.Resolve(-1070137013) & rs.GetValue("IdRecord")
                    Else
                        q = StringTable.Resolve(-1070137061) &
                            v.Replace("@", StringTable.Resolve(-1070136974)) & StringTable.Resolve(-1070137034) &
                            v.Replace("@", StringTable.Resolve(-1070136987)) & StringTable.Resolve(-1070136999) &
                            v.Replace("@", StringTable.Resolve(-1070136939)) & StringTable.Resolve(-1070137013) & rs.GetValue("IdRecord")
                    End If
                End If
                Utils.ExecuteQuery(q)
                RefreshData()
            Case 7
                Dim d As New ConcessionForm
                d.IdConcessione = rs.GetValue("IdRecord")
                ' The CType throws InvalidCastException if this form's MdiParent is not a
                ' MainMdiForm.
                AppHelper.OpenChildForm(CType(MdiParent, MainMdiForm), d, False)
            Case 8 'GESTIONE PAGAMENTOI
                Using f As New PrepaymentScheduleDialog
                    ' Using disposes the dialog on every exit. Both amounts go through
                    ' Utils.CDblEx, and the list refreshes only when the dialog closes with OK.
                    f.PaymentTotal = Utils.CDblEx(rs.GetValue(StringTable.Resolve(-1070123017)))
                    f.Prepayment = Utils.CDblEx(rs.GetValue("IsAcconto"))
                    f.DocCode = rs.GetValue("IdRecord")
                    If f.ShowDialog() = DialogResult.OK Then
                        RefreshData()
                    End If
                End Using
            Case 9 'STAMPA
                Dim p As New FrmPreview
                ' Tag passes this form to the preview. Only when DocumentPrinted is set is
                ' Stampato written as 1, and rs.Refresh followed by LoadData makes the form show
                ' the new flag.
                p.Tag = Me
                p.FormBorderStyle = FormBorderStyle.Sizable
                p.PrintReport("Tab601Concessioni", rs.GetValue("IdRecord"))
                AppHelper.ShowFormDialog(p)
                If p.DocumentPrinted Then
                    q = "UPDATE Tab601Concessioni SET Stampato = 1 WHERE IdRecord = " & rs.GetValue("IdRecord")
                    Utils.ExecuteQuery(q)
                    rs.Refresh()
                    LoadData()
                End If
                p.Dispose()
            Case 10
                Dim id As String
                q = "SELECT esitoerittura FROM Tab601Concessioni WHERE IdRecord = " & rs.GetValue("IdRecord")
                id = Utils.GetItem(q)
                ' When esitoerittura yields an empty string, the user is asked, and Yes sets id to
                ' DeleteRelatedRows' result converted with CStr. If id is still empty, no detail
                ' form opens.
                If id = String.Empty Then
                    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070137282), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Text, New String() {}) = MsgBoxResult.Yes Then
                        id = CStr(DatabaseMaintenance.DeleteRelatedRows(rs.GetValue("IdRecord")))
                    End If
                End If
                If id <> String.Empty Then
                    Dim oFrm As New DetailForm
                    oFrm.CurrentCode = id
                    AppHelper.OpenChildForm(CType(MdiParent, MainMdiForm), oFrm, False)
                End If
        End Select
    End Sub

End Class
