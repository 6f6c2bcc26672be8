Imports Digital
Imports Digital.Database

Partial Public Class ConfigurationForm
    Inherits Digital.Forms.FrmBase

    ''' <summary>
    ''' Runs when NumberBox02 loses focus, and only in new or find status. A non-empty entry is
    ''' checked by looking up a key made of a resolved prefix plus the box's value. An empty lookup
    ''' result counts as no match: a warning is shown and the box is cleared. In other statuses the
    ''' typed value is left unchecked.
    ''' </summary>
    Private Sub ValidateCodeInput(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberBox02.LostFocus
        If (Status = Digital.Forms.FormManager.StatusNew Or Status = Digital.Forms.FormManager.StatusFind) Then
            If NumberBox02.Text <> String.Empty Then
                If Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070093294) & NumberBox02.Value) = String.Empty Then
                    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070093221), MsgBoxStyle.Exclamation, Me.Text, New String() {})
                    ' Once the text is cleared, a later focus loss skips the lookup, because the
                    ' non-empty test above then fails.
                    NumberBox02.Text = String.Empty
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps ComboBox01 in step with ComboBoxEx9. The selected item's Data is appended to a
    ''' resolved prefix and looked up, and ComboBox01 moves to the item whose Data equals the
    ''' result. Nothing happens when there is no selection or its Data is empty. When no item
    ''' matches, ComboBox01 keeps its current selection.
    ''' </summary>
    Private Sub SelectComboItemByData(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx9.SelectedIndexChanged
        Dim item As Digital.Controls.ItemObject = CType(ComboBoxEx9.SelectedItem, Digital.Controls.ItemObject)
        If Not item Is Nothing Then
            If item.Data <> String.Empty Then
                Dim st As String
                st = StringTable.Resolve(-1070115682) & item.Data
                Dim sSeldo As String = Digital.Utils.Utils.GetItem(st)
                Dim i As Integer
                ' This is a linear scan that stops at the first match, so if several items share
                ' the same Data the lowest index wins.
                For i = 0 To ComboBox01.Items.Count - 1
                    If CType(ComboBox01.Items.Item(i), Digital.Controls.ItemObject).Data = sSeldo Then
                        ComboBox01.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' All five menu items share this handler. Each item's Tag must convert to an integer, and that
    ''' integer picks the case in ExecuteMenuAction. The cast requires every sender to be a
    ''' ToolStripMenuItem, so a new item needs that type, a numeric Tag and a matching case.
    ''' </summary>
    Private Sub MenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem58.Click, MenuItem59.Click, MenuItem60.Click, PopupMenuItem4.Click, PopupMenuItem8.Click
        ' For the menu click...
        ExecuteMenuAction(CInt(CType(sender, System.Windows.Forms.ToolStripMenuItem).Tag))
    End Sub
    ''' <summary>
    ''' Get reads the value straight from the current row of rs each time. Set only stores into
    ''' _currentCode, so a Get after a Set still returns whatever rs holds.
    ''' </summary>
    Public Property CurrentCode() As String
        Get
            Return (rs.GetValue(StringTable.Resolve(-1070170979)))
        End Get
        Set(ByVal Value As String)
            _currentCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Works the same way as CurrentCode. The field it reads is the one ImportRecord initialises to
    ''' "0" on new records.
    ''' </summary>
    Public Property CurrentInterment() As String
        Get

            Return (rs.GetValue(StringTable.Resolve(-1070155029)))
        End Get
        Set(ByVal Value As String)
            _currentInterment = Value
        End Set
    End Property
    ''' --------------------------------------------------------------------
    ''' <summary>
    ''' Searches the code for the selected place, date and reservation
    ''' </summary>
    ''' --------------------------------------------------------------------
    Private Sub CalculateCode()

        ' Nothing is calculated unless four inputs are present: a DropDown23 selection, both text
        ' boxes and a date. Otherwise the user is warned and TextBox06 is left untouched.
        Dim f As New DateCode
        Dim st As String
        If DropDown23.SelectedItem Is Nothing Or TextBox01.Text = String.Empty Or TextBox02.Text = String.Empty Or DateBox01.DateValue = String.Empty Then
            AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070115677), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
            Exit Sub
        End If
        Dim item As Digital.Controls.ItemObject = CType(DropDown23.SelectedItem, Digital.Controls.ItemObject)
        ' DropDown23's Data is not passed on directly. It is appended to a resolved prefix and
        ' looked up, and the lookup result replaces sReserva.
        Dim sReserva As String = item.Data
        Dim sTableId As String = StringTable.Resolve(-1070115607) & sReserva
        sReserva = Digital.Utils.Utils.GetItem(sTableId)
        ' ComboBox01 is expected to have a selection here, because its Data is read directly.
        ' SelectComboItemByData can set that selection from ComboBoxEx9. The date text goes
        ' through CDate, so it must parse as a date.
        st = f.SearchCode(TextBox01.Text, TextBox02.Text, CDate(DateBox01.DateValue) _
                        , CType(ComboBox01.SelectedItem, Digital.Controls.ItemObject).Data, sReserva)
        ' An empty result from SearchCode leaves the previous TextBox06 text in place.
        If st <> String.Empty Then
            TextBox06.Text = st
        End If
    End Sub
    ''' -----------------------------------------------------
    ''' <summary>
    ''' Import body from clients table
    ''' </summary>
    ''' -----------------------------------------------------
    Private Sub ImportRecord()
        ' The steps run in this order: the import dialog opens, and the first selected row
        ' supplies the values. The Titular and Abogado values are then resolved with fallbacks. A
        ' new sequence number keys a new rs record, which is filled, saved, requeried and shown.
        Dim DDF As New DlgImport
        ' Init and open
        DDF.ConnectionType = CStr(ImportButton.Tag)
        If DDF.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim n As Integer
            ' Get selected rows
            Dim strTitular As String = String.Empty
            Dim strAbogado As String = String.Empty
            Dim dt As DataTable = DDF.Selection
            ' Only the first row of the selection is imported; any further selected rows are
            ' ignored.
            Dim dr As DataRow = dt.Rows(0)

            '> Titular
            If dt.Columns.Contains(StringTable.Resolve(-1070115023)) Then
                Dim sTableId As String = StringTable.Resolve(-1070115034) & dr(StringTable.Resolve(-1070115023)).ToString.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & StringTable.Resolve(-1070176498)
                strTitular = Digital.Utils.Utils.GetItem(sTableId)
            End If
            ' The default value is used both when the column is absent and when its lookup returns
            ' nothing.
            If strTitular = String.Empty Then strTitular = StringTable.Resolve(-1070177876)
            '> Abogado
            If dt.Columns.Contains(StringTable.Resolve(-1070114972)) Then
                Dim sTableId As String = StringTable.Resolve(-1070115034) & dr(StringTable.Resolve(-1070114972)).ToString.Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & StringTable.Resolve(-1070176498)
                strAbogado = Digital.Utils.Utils.GetItem(sTableId)
            End If
            ' Abogado has a second fallback, a fixed lookup. Only if that also returns nothing is
            ' the user warned and the default value used.
            If strAbogado = String.Empty Then
                Dim sTableId As String = StringTable.Resolve(-1070093195)
                strAbogado = Digital.Utils.Utils.GetItem(sTableId)
                If strAbogado = String.Empty Then
                    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070093100), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
                    strAbogado = StringTable.Resolve(-1070177876)
                End If
            End If
            If strAbogado = String.Empty Then strAbogado = StringTable.Resolve(-1070177876)
            ' Get next code
            n = AppHelper.GetNextSequence(TableName)
            rs.NewRecord()
            ' Add body
            rs.SetValue(StringTable.Resolve(-1070170979), CStr(n))
            ' The interment field starts at "0", and two further fields are fixed at "1" for every
            ' imported record.
            rs.SetValue(StringTable.Resolve(-1070155029), CStr(0))
            rs.SetValue(StringTable.Resolve(-1070161186), CStr(dr(StringTable.Resolve(-1070161186))))
            rs.SetValue(StringTable.Resolve(-1070161204), CStr(dr(StringTable.Resolve(-1070161204))))
            ' Some target fields are filled from source columns with different names. The date is
            ' converted with CDate and formatted with a resolved format string. A value that is
            ' not a date makes CDate throw before UpdateRecord is reached.
            rs.SetValue(StringTable.Resolve(-1070170908), CStr(dr(StringTable.Resolve(-1070173192))))
            rs.SetValue(StringTable.Resolve(-1070170998), CDate(dr(StringTable.Resolve(-1070185797))).ToString(StringTable.Resolve(-1070176815)))
            rs.SetValue(StringTable.Resolve(-1070119187), CStr(dr(StringTable.Resolve(-1070119187))))
            rs.SetValue(StringTable.Resolve(-1070161209), CStr(dr(StringTable.Resolve(-1070161209))))
            ' strAbogado is written to two separate fields of the new record.
            rs.SetValue(StringTable.Resolve(-1070106492), strAbogado)
            rs.SetValue(StringTable.Resolve(-1070106403), strTitular)
            rs.SetValue(StringTable.Resolve(-1070072950), strAbogado)
            rs.SetValue(StringTable.Resolve(-1070072903), CStr(1))
            rs.SetValue(StringTable.Resolve(-1070171844), CStr(1))
            ' After saving to TableName, rs is requeried with a condition ending in the new number
            ' n. LoadData then shows the record that was just created.
            rs.UpdateRecord(TableName)
            Dim st As String = StringTable.Resolve(-1070180206) & _
                TableName & StringTable.Resolve(-1070159134) & n.ToString
            rs.SQL(st)
            LoadData()

        End If
    End Sub
    ''' -----------------------------------------------------
    ''' <summary>
    ''' Main menu
    ''' </summary>
    ''' <param name="Index"></param>
    ''' -----------------------------------------------------
    Private Sub ExecuteMenuAction(ByVal Index As Integer)
        ' Dispatches on the menu Tag: cases 1, 2, 3, 4 and 8 are handled. Any other index falls
        ' through and does nothing.
        Select Case Index
            Case 1
                ' Case 1 only runs in read status. It opens the ConcessionListForm child by name
                ' and passes it a filter built from the current record's code.
                If Status <> Digital.Forms.FormManager.StatusRead Then
                    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114820), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
                    Exit Sub
                End If
                Dim f As ConcessionListForm
                f = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), StringTable.Resolve(-1070154831)), ConcessionListForm)
                f.Open(Me, StringTable.Resolve(-1070092488) & rs.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070174640))

            ' Case 2 also requires read status. nCodigo is the current record's code, and nOldCode
            ' is a freshly drawn sequence number for TableName. Both are combined with today's
            ' date in the first query, and nCodigo alone drives the second query.
            Case 2
                If Status <> Digital.Forms.FormManager.StatusRead Then
                    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070092495), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                Dim nCodigo As Integer
                Dim nOldCode As Integer
                Dim nNaCode As Integer
                Dim sql As String

                nCodigo = CInt(rs.GetValue(StringTable.Resolve(-1070170979)))
                nOldCode = AppHelper.GetNextSequence(TableName)
                sql = StringTable.Resolve(-1070092473)
                sql = sql & StringTable.Resolve(-1070116269) & nOldCode.ToString
                sql = sql & StringTable.Resolve(-1070094253) & nCodigo.ToString
                sql = sql & StringTable.Resolve(-1070090977) & Today.ToString(StringTable.Resolve(-1070176815))
                sql = sql & StringTable.Resolve(-1070090952)
                sql = sql & StringTable.Resolve(-1070079530) & nCodigo.ToString & StringTable.Resolve(-1070174640)
                Digital.Utils.Utils.ExecuteQuery(sql)

                sql = StringTable.Resolve(-1070090926) & nCodigo.ToString
                Digital.Utils.Utils.ExecuteQuery(sql)
                Dim sCodes As String = String.Empty
                Dim rsTable As DBase
                ' This lookup is keyed by nCodigo. If it returns an item code, the user is asked
                ' to confirm. On Yes, DatabaseMaintenance.InsertRecordSet returns a new code,
                ' nNaCode. A further query links nOldCode with nNaCode, and the pair is added to
                ' sCodes for the final summary.
                sql = StringTable.Resolve(-1070096172) & CStr(nCodigo) & StringTable.Resolve(-1070095537)
                Dim nItemCode As String = Digital.Utils.Utils.GetItem(sql)
                If nItemCode <> String.Empty Then
                    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070090906) & nItemCode & StringTable.Resolve(-1070090843), MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Yes Then
                        nNaCode = DatabaseMaintenance.InsertRecordSet(CInt(nItemCode))
                        sql = StringTable.Resolve(-1070090775) & nOldCode.ToString & StringTable.Resolve(-1070159134) & nNaCode.ToString
                        Digital.Utils.Utils.ExecuteQuery(sql)

                        sCodes = sCodes & StringTable.Resolve(-1070091249) & nItemCode & StringTable.Resolve(-1070091200) & nNaCode.ToString
                    End If

                End If
                sql = StringTable.Resolve(-1070095868) & rs.GetValue(StringTable.Resolve(-1070155029)) & StringTable.Resolve(-1070095537)
                nItemCode = Digital.Utils.Utils.GetItem(sql)
                ' The second lookup is keyed by the current record's interment field. It is
                ' skipped when the result is empty or equals nNaCode. For example, if the first
                ' step produced 42 and this lookup returns "42", no prompt appears. If the first
                ' step did not run, nNaCode is still the Integer default 0. Unlike the first step,
                ' a Yes here runs no linking query.
                If Not (nItemCode = String.Empty) And Not (nItemCode = CStr(nNaCode)) Then
                    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070090906) & nItemCode & StringTable.Resolve(-1070091087) & rs.GetValue(StringTable.Resolve(-1070155029)) & StringTable.Resolve(-1070090843), MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.Resolve(-1070178145), New String() {}) = MsgBoxResult.Yes Then
                        nNaCode = DatabaseMaintenance.InsertRecordSet(CInt(nItemCode))
                        sCodes = sCodes & StringTable.Resolve(-1070091249) & nItemCode & StringTable.Resolve(-1070091200) & nNaCode.ToString
                    End If
                End If
                ' A separate DBase is used so that iterating these rows does not move rs, which
                ' still holds the current record. The query combines today's date with nCodigo.
                rsTable = New DBase
                rsTable.Start(ApplicationData.DbEnv)

                sql = StringTable.Resolve(-1070091042) & Date.Today.ToString(StringTable.Resolve(-1070176815)) _
                    & StringTable.Resolve(-1070090437) & nCodigo.ToString
                rsTable.SQL(sql)
                If rsTable.Rows > 0 Then
                    Dim i As Integer
                    ' The loop runs once per row. GetValue reads the current row, so MoveNext must
                    ' stay at the end of each pass. Each row is linked to nOldCode by its code,
                    ' and one of its fields is appended to sCodes.
                    For i = 0 To rsTable.Rows - 1
                        sql = StringTable.Resolve(-1070090463) & nOldCode.ToString & StringTable.Resolve(-1070159134) _
                            & rsTable.GetValue(StringTable.Resolve(-1070170979))
                        Digital.Utils.Utils.ExecuteQuery(sql)
                        sCodes = sCodes & StringTable.Resolve(-1070090429) _
                            & rsTable.GetValue(StringTable.Resolve(-1070185181)) & StringTable.Resolve(-1070090397)
                        rsTable.MoveNext()
                    Next
                End If
                ' rs is requeried by nOldCode, so the form moves to the new record. The wait
                ' cursor is reset before the summary shows nCodigo, nOldCode and every entry
                ' collected in sCodes.
                sql = StringTable.Resolve(-1070090318) & nOldCode.ToString
                rs.SQL(sql)
                LoadData()
                Me.Cursor = Cursors.Arrow
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070090292) & nCodigo.ToString & StringTable.Resolve(-1070090263) _
                    & nOldCode.ToString & StringTable.Resolve(-1070090745) & sCodes, MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})
            Case 3
                ' Case 3 closes any open child with the same name as the new RecordDetailForm
                ' before opening it, so only this instance stays open. CurrentCode is assigned
                ' from the interment field before the form is shown.
                Dim fp As New RecordDetailForm
                AppHelper.CloseChildForm(CType(Me.MdiParent, MainMdiForm), fp.Name)
                fp.CurrentCode = rs.GetValue(StringTable.Resolve(-1070155029))
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), fp, False)
            Case 4
                ' Case 4 looks up a value keyed by the current code. The result is passed through
                ' CIntEx and back to text, then handed to DetailForm.Open after the form has been
                ' opened.
                Dim f As New DetailForm
                AppHelper.CloseChildForm(CType(Me.MdiParent, MainMdiForm), f.Name)
                Dim sLastInterment As String = rs.GetValue(StringTable.Resolve(-1070170979))
                Dim sLastIntermentSQL As String = StringTable.Resolve(-1070090666) & sLastInterment
                Dim sActa As String = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(sLastIntermentSQL)).ToString
                AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), f, False)
                f.Open(Me, sActa)

            Case 8 'holder card
                ' Case 8 builds a printed card. If Init returns False, the case exits before
                ' anything is printed. Left-column text starts at 5 and a second column at 70 on
                ' the same line; NewLine(2) leaves a blank gap between sections.
                Dim rp As New Digital.Print.Report(String.Empty)
                If rp.Init(Me) = False Then Exit Sub
                rp.Title(StringTable.Resolve(-1070090549))
                rp.NewLine(2)
                rp.PrintString(5, StringTable.Resolve(-1070106466), Drawing.FontStyle.Bold, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, _
                    StringTable.Resolve(-1070090512) _
                    & rs.GetValue(StringTable.Resolve(-1070161204)) & StringTable.Resolve(-1070173066) _
                    & rs.GetValue(StringTable.Resolve(-1070161186)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070090521) & rs.GetValue(StringTable.Resolve(-1070119187)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092011) & rs.GetValue(StringTable.Resolve(-1070170908)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070091972) & rs.GetValue(StringTable.Resolve(-1070170998)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                ' The stored Titular and Abogado values are turned into display text by a lookup
                ' with a shared resolved prefix, as for the other field printed in the second
                ' column further down.
                rp.PrintString(70, StringTable.Resolve(-1070091996) & Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070091954) & rs.GetValue(StringTable.Resolve(-1070106403))), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()

                rp.PrintString(5, StringTable.Resolve(-1070091884) & Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070091954) & rs.GetValue(StringTable.Resolve(-1070106492))), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070091856) & rs.GetValue(StringTable.Resolve(-1070161209)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine(2)
                rp.PrintString(5, StringTable.Resolve(-1070086258), Drawing.FontStyle.Bold, HorizontalAlignment.Left)
                rp.NewLine()
                ' A second DBase reads a related record keyed by the interment field. Each
                ' GetValue in this section reads the current row of that query.
                Dim interver As New DBase
                interver.Start(ApplicationData.DbEnv)
                Dim sqlInterver As String = _
                StringTable.Resolve(-1070091870) & rs.GetValue(StringTable.Resolve(-1070155029))
                interver.SQL(sqlInterver)
                rp.PrintString(5, StringTable.Resolve(-1070091791) & interver.GetValue(StringTable.Resolve(-1070180115)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070091808) & interver.GetValue(StringTable.Resolve(-1070179558)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092271) & interver.GetValue(StringTable.Resolve(-1070164366)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092273) & interver.GetValue(StringTable.Resolve(-1070164330)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092227) & interver.GetValue(StringTable.Resolve(-1070164310)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092245) & interver.GetValue(StringTable.Resolve(-1070164275)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092200) & interver.GetValue(StringTable.Resolve(-1070092213)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092184) & interver.GetValue(StringTable.Resolve(-1070156450)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092185) & interver.GetValue(StringTable.Resolve(-1070165732)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070092140) & interver.GetValue(StringTable.Resolve(-1070092154)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                rp.NewLine(2)
                rp.PrintString(5, StringTable.Resolve(-1070083501), Drawing.FontStyle.Bold, HorizontalAlignment.Left)
                ' When this field is empty, a single fixed line is printed. Otherwise three detail
                ' lines are printed, two of which also have a second column at 70.
                If rs.GetValue(StringTable.Resolve(-1070154911)) = String.Empty Then
                    rp.NewLine()
                    rp.PrintString(5, StringTable.Resolve(-1070092126), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                Else
                    rp.NewLine()
                    rp.PrintString(5, StringTable.Resolve(-1070092081) & rs.GetValue(StringTable.Resolve(-1070154911)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                    rp.PrintString(70, StringTable.Resolve(-1070092041) & Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070091954) & rs.GetValue(StringTable.Resolve(-1070072950))), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                    rp.NewLine()

                    rp.PrintString(5, StringTable.Resolve(-1070091503) & rs.GetValue(StringTable.Resolve(-1070154850)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                    rp.PrintString(70, StringTable.Resolve(-1070091462) & Digital.Utils.Utils.GetItem(StringTable.Resolve(-1070091485) & rs.GetValue(StringTable.Resolve(-1070171844))), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                    rp.NewLine()

                    rp.PrintString(5, StringTable.Resolve(-1070092140) & rs.GetValue(StringTable.Resolve(-1070087626)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                End If
                rp.NewLine()
                rp.PrintString(5, StringTable.Resolve(-1070091368) & rs.GetValue(StringTable.Resolve(-1070183767)), Drawing.FontStyle.Regular, HorizontalAlignment.Left)
                ' The page is closed first, then the report is started and finished, in that
                ' order.
                rp.EndPage()
                rp.Start()
                rp.EndReport()

        End Select
    End Sub
    ''' <summary>
    ''' Chooses the query by the caller's Name. Only two caller names are handled, and any other
    ''' caller is ignored. Both cases act only in read or grid status. The first case inserts Value
    ''' twice into its query; the second appends it once.
    ''' </summary>
    Public Overloads Sub Open(ByVal FrmCaller As Windows.Forms.Form, ByVal Value As String)
        ' Open from other window to this form
        Dim st As String
        Select Case FrmCaller.Name
            Case StringTable.Resolve(-1070120046)
                If Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid Then
                    st = StringTable.Resolve(-1070180206) & TableName & StringTable.Resolve(-1070091371) _
                        & Value & StringTable.Resolve(-1070091270) _
                        & Value & StringTable.Resolve(-1070174640)
                    rs.SQL(st)
                    ' LoadData runs only when the query returned rows. Otherwise a warning is
                    ' shown and the display is not reloaded.
                    If rs.Rows > 0 Then
                        LoadData()
                    Else
                        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070091292), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
                    End If
                End If
            Case StringTable.Resolve(-1070136632)
                If (Status = Digital.Forms.FormManager.StatusRead Or Status = Digital.Forms.FormManager.StatusGrid) Then
                    st = StringTable.Resolve(-1070180206) & TableName & StringTable.Resolve(-1070091739) & Value
                    rs.SQL(st)
                    If rs.Rows > 0 Then
                        LoadData()
                    Else
                        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070091699), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Does nothing in modify or new status, or when rs has no rows. With mouse arguments, only a
    ''' right click shows the menu, offset from the screen mouse position. For example, a mouse at
    ''' (400, 300) places it at (530, 450). Called with Nothing, the menu opens above-right from
    ''' Button56.
    ''' </summary>
    Private Sub ShowContextMenu(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pt As Drawing.Point
        If Status <> Digital.Forms.FormManager.StatusModify And Status <> Digital.Forms.FormManager.StatusNew Then
            If Not e Is Nothing Then
                If e.Button = Windows.Forms.MouseButtons.Right And rs.Rows > 0 Then
                    pt = New Drawing.Point(MousePosition.X + 130, MousePosition.Y + 150)
                    ContextMenu57.Show(pt)
                End If
            Else
                If rs.Rows > 0 Then
                    pt = New Drawing.Point(0, 0)
                    ContextMenu57.Show(Button56, pt, ToolStripDropDownDirection.AboveRight)
                End If
            End If
        End If
    End Sub
End Class
