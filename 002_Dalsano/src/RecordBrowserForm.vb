' Records crew and vehicle rows in the Equipaggi table while a video plays beside the entry
' fields. Picking a record on the map, or paging to a neighbour, loads it through UpdateStatus,
' which fills the labels and lists its linked rows in the grid. The user then types or pastes a
' plate, a driver and two dates, and OnOK inserts them as a new row tied to that record before
' refreshing the grid. One DBase connection is opened in FormLoad and closed in FormClosed, and it
' serves loading and inserting; editing, paging and export each open and close their own
' connection. In-memory lists of plates and drivers drive prefix autocompletion and grow with each
' insert, while keys and buttons move the player position.
Imports System.IO
Imports Digital.Utils
Imports Digital.ApplicationData
Imports Digital.Forms

Public Class RecordBrowserForm

    ''' <summary>
    ''' Shared connection used by UpdateStatus and OnOK. It stays open from FormLoad until
    ''' FormClosed, and each SQL call on it replaces its current result set.
    ''' </summary>
    Private DBase As New Digital.Database.DBase
    ''' <summary>
    ''' Read once in FormLoad from the DB table and written into the IDDL, IDDO and IDLU columns of
    ''' every row OnOK inserts. It stays 0 if the lookup returns nothing.
    ''' </summary>
    Private ForzanteTag As Integer
    ''' <summary>
    ''' Plates entered during this session. It starts with only a TARGA column, OnOK adds to it, and
    ''' ChangeGuide empties it each time another map item is clicked.
    ''' </summary>
    Private RubricaCittadini As DataTable = New DataTable
    Private RubricaTrasportatori As DataTable
    Private RubricaEquipaggi As DataTable
    ''' <summary>
    ''' Time of the last plate autocomplete, in DateTime ticks. OnEquipaggi compares against it to
    ''' ignore keys in TextBox2 shortly afterwards.
    ''' </summary>
    Private LastAutoComplete As Long
    ''' <summary>
    ''' Video file name without its folder, set by OnBrowse and stored in the FIUME column of each
    ''' inserted row. It stays Nothing until a file is opened.
    ''' </summary>
    Private FileNameCib As String

#Region "Sub New"

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#End Region

#Region "Menu"

    ''' <summary>
    ''' Fired for each control to be translated, so captions are replaced by the AppHelper.Translate
    ''' result of their current text.
    ''' </summary>
    Private Sub OnTranslateControl(ByRef ctrl As Control) Handles Me.OnTranslate
        ctrl.Text = AppHelper.Translate(ctrl.Text)
    End Sub

    Private Sub RecordBrowserForm_OnButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnButtonClick
        ' Only a button tagged "Zoom" acts here; it submits the entry exactly as the OK path does.
        If CType(sender, Button).Tag = "Zoom" Then
            OnOK()
        End If
    End Sub

#End Region

#Region "Form"

    ''' <summary>
    ''' Player shortcuts that do nothing until a file is loaded: "+" toggles play and pause, "&lt;"
    ''' steps back 5 seconds, "-" steps back 1 second. The entry text boxes mark these characters
    ''' handled so they never end up in the typed text.
    ''' </summary>
    Private Sub RecordBrowserForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = "+" AndAlso Player.GetCurrentFile <> String.Empty Then
            Select Case Player.GetPlaybackState
                Case VideoPlayer.PlaybackState.Play
                    Player.Pause2()
                Case VideoPlayer.PlaybackState.Pause, VideoPlayer.PlaybackState.Stop
                    Player.Play2()
            End Select
        End If
        Dim current As Double
        If e.KeyChar = "<" AndAlso Player.GetCurrentFile <> String.Empty Then
            Player.Pause2()
            ' Position is in seconds and truncated by CInt after the subtraction, e.g. 12.4 s
            ' minus 5 gives 7.4, so the seek goes to 7.
            current = Player.GetPositionSeconds - 5
            Player.SeekTo(CInt(current))
            Player.Play2()
        End If
        If e.KeyChar = "-" AndAlso Player.GetCurrentFile <> String.Empty Then
            Player.Pause2()
            current = Player.GetPositionSeconds - 1
            Player.SeekTo(CInt(current))
            Player.Play2()
        End If
    End Sub

    Private Sub RecordBrowserForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' PageUp and PageDown move to the neighbouring record. That record shares SEMITAG,
        ' AUTISTA, MEZZOAUX, TAGA and TARGA with the current one and has an IdDo one higher or
        ' lower.
        If e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            Dim d As New Digital.Database.DBase
            d.Start(Digital.ApplicationData.DbEnv)
            Dim item As String
            ' CodeLabel.Text holds the IdEl of the record on display, as set by UpdateStatus.
            Dim sql As String = "Select * from equipaggi where IdEl = " & CodeLabel.Text
            d.SQL(sql)
            ' Quotes in the copied values are doubled so they stay inside the SQL literals. IdDo 7
            ' with PageUp searches for IdDo 8, and with PageDown for 6.
            sql = "Select * from Equipaggi where SEMITAG = '" & Replace(d.GetValue("SEMITAG"), "'", "''") & _
                  "' and AUTISTA = '" & Replace(d.GetValue("AUTISTA"), "'", "''") & _
                  "' and MEZZOAUX = '" & Replace(d.GetValue("MEZZOAUX"), "'", "''") & _
                  "' and TAGA = '" & Replace(d.GetValue("TAGA"), "'", "''") & _
                  "' and TARGA = '" & Replace(d.GetValue("TARGA"), "'", "''") & _
                  "' and IdDo = '" & Digital.Utils.Utils.CIntEx(d.GetValue("IdDo")) + IIf(e.KeyCode = Keys.PageUp, 1, -1) & "'"
            item = Digital.Utils.Utils.GetItem(sql)
            d.CloseDb()
            d = Nothing
            ' An empty result leaves the map selection and the grid as they were.
            If item <> String.Empty Then
                Map.SetSelectedFeature(CInt(item))
                UpdateStatus(CInt(item))
            End If
        End If
    End Sub

    Private Sub RecordBrowserForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FormLoad()
    End Sub

    ''' <summary>
    ''' Releases the player and the shared connection opened in FormLoad.
    ''' </summary>
    Private Sub RecordBrowserForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Player.Stop()
        DBase.CloseDb()
        DBase = Nothing
    End Sub

#Region "OpenFile"

    Private Sub OnBrowse(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim sFile As String = String.Empty
        Using FileDialog As OpenFileDialog = New OpenFileDialog
            FileDialog.Filter = "ASF (*.asf;*.wmv)|*.asf;*.wmv|ASX (*.asx)|*.asx|MPEG (*.mpg)|*.mpg|MOV(*.mov)|*.mov|QuickTime (*.qt)|*.qt|All Files (*.*)|*.*"
            If FileDialog.ShowDialog = DialogResult.OK Then
                sFile = FileDialog.FileName
            End If
            FileDialog.Dispose()
        End Using
        If sFile <> String.Empty Then
            ' Only the part after the last backslash is kept, e.g. "C:\v\a.wmv" gives "a.wmv".
            ' That name is what OnOK saves.
            FileNameCib = sFile.Substring(sFile.LastIndexOf("\") + 1)
            GraphicLabel2.Text = FileNameCib
            Player.OpenFile(sFile)
            ' The video is sized to the right panel at once; OnSize keeps it matched on later
            ' resizes.
            Player.SetVideoWidth(SplitContainer1.Panel2.Width)
            TotalLabel.Text = Player.GetDurationText
            Player.Play2()
        End If
        ' Focus goes back to the plate field whether or not a file was chosen.
        TextBox1.Focus()
    End Sub

    Private Sub OnForward(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        Me.Cursor = Cursors.WaitCursor
        Player.Pause2()
        ' Jumps 30 seconds ahead of the current position, then resumes playing.
        Dim current As Double = Player.GetPositionSeconds + 30
        Player.SeekTo(CInt(current))
        Player.Play2()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub OnGoto(ByVal sender As Object, ByVal e As System.EventArgs) Handles GotoButton.Click
        ' The prompt works in minutes and defaults to the current position. Entering "2.5" seeks
        ' to 150 seconds, while cancelling or typing a non-number changes nothing.
        Dim Posizione As String = InputBox("Vaia a Minuti", "Vai A", CStr(Player.GetPositionSeconds / 60))
        If Posizione <> String.Empty AndAlso IsNumeric(Posizione) Then
            Player.Stop()
            Player.SeekTo(CInt(CDbl(Posizione) * 60))
            Player.Play2()
        End If
    End Sub

#End Region

#Region "Options"

    Private Sub OnExport(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        ExportToExcel()
    End Sub

    Private Sub OnOptions(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionButton.Click
        OptionPanel.Visible = Not OptionPanel.Visible
    End Sub


    Private Sub OnPaste(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteButton.Click
        Paste()
    End Sub

#End Region

    ''' <summary>
    ''' Saves the edit panel opened by IDLClick. UpdatePanel.Tag carries the IdEl of the row being
    ''' edited.
    ''' </summary>
    Private Sub OnUpdateOk(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Dim d As New Digital.Database.DBase
        Me.Cursor = Cursors.WaitCursor
        Dim Id As String = UpdatePanel.Tag
        d.Start(Digital.ApplicationData.DbEnv)
        d.SQL("Select * from equipaggi where IdEl = " & Id)
        d.ModifyRecord()
        ' Every column is written back: TARGA, AUTISTAS and the two dates take the panel values,
        ' and all other columns are set again to their own current values.
        For i As Integer = 0 To d.Columns - 1
            Select Case d.GetField(i)
                Case "IdEl"
                    d.SetValue("IdEl", Id)
                Case "TARGA"
                    d.SetValue("TARGA", TextBox5.Text)
                Case "AUTISTAS"
                    d.SetValue("AUTISTAS", TextBox6.Text)
                Case "DATAINIZIO"
                    d.SetValue("DATAINIZIO", DateBox1.DateValue)
                Case "DATAFINE"
                    d.SetValue("DATAFINE", DateBox2.DateValue)
                Case Else
                    d.SetValue(d.GetField(i), d.GetValue(i))
            End Select
        Next
        d.UpdateRecord(StringTable.Resolve(-1070171682))
        ' Refreshes the grid using the edited row's IDDOC value, then unlocks the controls that
        ' IDLClick disabled.
        UpdateStatus(d.GetValue("IDDOC"))
        OkButton.Enabled = True
        Grid.Enabled = True
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        TextBox1.Focus()
        d.CloseDb()
        d = Nothing
        UpdatePanel.Visible = False
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Closes the edit panel without saving and unlocks the controls that IDLClick disabled.
    ''' </summary>
    Private Sub OnUpdateCancel(ByVal sender As Object, ByVal e As System.EventArgs) Handles HidePanelButton.Click
        UpdatePanel.Visible = False
        OkButton.Enabled = True
        Grid.Enabled = True
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        TextBox1.Focus()
    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' A map click starts a new record, so the session plate list is emptied before that record is
    ''' loaded.
    ''' </summary>
    Private Sub ChangeGuide(ByVal Guide As Integer) Handles Map.ItemClick
        RubricaCittadini.Rows.Clear()
        UpdateStatus(Guide)
    End Sub

    ''' <summary>
    ''' Double-clicking a grid row loads that row into the edit panel. It also locks the grid, the
    ''' OK button and the four entry fields until OnUpdateOk or OnUpdateCancel unlocks them.
    ''' </summary>
    Private Sub IDLClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.Rows.Count > 0 Then
            Dim d As New Digital.Database.DBase
            ' Uses the first selected row; the Rows.Count check only guarantees the grid is not
            ' empty.
            Dim IdDoc As String = Grid.SelectedRows(0).Cells("IdEl").Value
            d.Start(Digital.ApplicationData.DbEnv)
            d.SQL("Select * from equipaggi where IdEl = " & IdDoc)
            TextBox5.Text = d.GetValue("TARGA")
            TextBox6.Text = d.GetValue("AUTISTAS")
            DateBox1.DateValue = d.GetValue("DATAINIZIO")
            DateBox2.DateValue = d.GetValue("DATAFINE")
            d.CloseDb()
            d = Nothing
            UpdatePanel.Visible = True
            UpdatePanel.Tag = IdDoc
            Grid.Enabled = False
            OkButton.Enabled = False
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
        End If

    End Sub

    Private Sub OnTarghe(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter (character 13) in the grid submits the entry fields.
        If Asc(e.KeyChar) = 13 Then
            OnOK()
        End If
    End Sub

    Private Sub OnTextGotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox4.GotFocus, TextBox3.GotFocus
        ' Slashes are stripped on entry so a date is edited as bare digits, e.g. "14/04/2008"
        ' shows as "14042008". OnFieldLostFocus adds the slashes back on leaving.
        CType(sender, TextBox).Text = CType(sender, TextBox).Text.Replace("/", String.Empty)
    End Sub

    Private Sub OnEquipaggi(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress, TextBox2.KeyPress
        ' For half a second after a plate autocomplete (5,000,000 ticks of 100 ns), keys typed
        ' into TextBox2 are discarded. That covers keys still being typed for the plate as focus
        ' jumps to the driver field.
        If CType(sender, TextBox).Name = "TextBox2" And (Now.Ticks - LastAutoComplete) < 5000000 Then
            e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = "+" Or e.KeyChar = "<" Or e.KeyChar = "-" Then e.Handled = True
        ' Enter first normalises the field being typed in, the same way leaving it would, and then
        ' submits.
        If Asc(e.KeyChar) = 13 Then
            OnFieldLostFocus(sender, Nothing)
            OnOK()
        End If
        ' The plate and driver fields reject quote, "<" and backslash.
        If CType(sender, TextBox).Name = "TextBox1" Or CType(sender, TextBox).Name = "TextBox2" Then
            If e.KeyChar = "'" Or e.KeyChar = "<" Or e.KeyChar = "\" Then e.Handled = True
        End If
        ' The date fields accept only digits and backspace (character 8).
        If CType(sender, TextBox).Name = "TextBox3" Or CType(sender, TextBox).Name = "TextBox4" Then
            If (e.KeyChar < "0" Or e.KeyChar > "9") And Asc(e.KeyChar) <> 8 And e.KeyChar <> "0" Then e.Handled = True

        End If
    End Sub

    Private Sub OnAutoComplete(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyUp
        ' Only key codes above 64, that is from A upward, trigger a lookup, and at least two
        ' characters must be typed. Digits and editing keys never autocomplete.
        If e.KeyCode > 64 AndAlso CType(sender, TextBox).Text.Length >= 2 Then
            Dim Row() As DataRow
            Dim Text As String = CType(sender, TextBox).Text.ToUpper
            ' Prefix match on the session plates. A quote is turned into ";" in the filter, the
            ' same way OnOK does when it checks for duplicates.
            Row = RubricaCittadini.Select("Targa like '" & Text.Replace("'", ";") & "%'")
            ' Fills the plate only when exactly one candidate exists and it differs from the text
            ' typed so far. For example, "AB" with the single stored plate "AB123" becomes
            ' "AB123", and focus moves on to the driver field.
            If CheckBox1.Checked AndAlso Row.Length = 1 AndAlso Row(0)("TARGA") <> Text Then
                My.Computer.Audio.Play(ImageResources.GetImageStream, AudioPlayMode.Background)
                TextBox1.Text = CStr(Row(0)("TARGA"))
                TextBox2.Focus()
                LastAutoComplete = Now.Ticks
            End If
            ' The distinct plates read from the database are searched only when the session list
            ' has no match at all.
            If CheckBox2.Checked AndAlso Row.Length = 0 Then
                Row = RubricaTrasportatori.Select("Targa like '" & Text.Replace("'", ";") & "%'")
                If Row.Length = 1 AndAlso Row(0)("TARGA") <> Text Then
                    My.Computer.Audio.Play(ImageResources.GetImageStream, AudioPlayMode.Background)
                    TextBox1.Text = CStr(Row(0)("TARGA"))
                    TextBox2.Focus()
                    LastAutoComplete = Now.Ticks
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same prefix autocompletion for the driver field, using the distinct AUTISTAS values loaded
    ''' in FormLoad. When a value is filled, focus moves to the start date.
    ''' </summary>
    Private Sub OnAutistaSAuto(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox2.KeyUp
        If e.KeyCode > 64 AndAlso CType(sender, TextBox).Text.Length >= 2 Then
            Dim Row() As DataRow
            Dim Text As String = CType(sender, TextBox).Text.ToUpper
            If CheckBox3.Checked Then
                Row = RubricaEquipaggi.Select("AUTISTAS Like '" & Text.Replace("'", ";") & "%'")
                If Row.Length = 1 AndAlso Row(0)("AUTISTAS") <> Text Then
                    My.Computer.Audio.Play(ImageResources.GetImageStream, AudioPlayMode.Background)
                    TextBox2.Text = CStr(Row(0)("AUTISTAS"))
                    TextBox3.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub OnFieldLostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.LostFocus, TextBox4.LostFocus, TextBox3.LostFocus, TextBox2.LostFocus
        Select Case CType(sender, TextBox).Name
            Case "TextBox1", "TextBox2"
                ' Plate and driver are stored upper-case and trimmed, e.g. " ab12 " becomes
                ' "AB12".
                CType(sender, TextBox).Text = CType(sender, TextBox).Text.ToUpper.Trim
            Case "TextBox3", "TextBox4"
                Dim Text As String = CType(sender, TextBox).Text.Trim
                Dim Ora As Integer
                ' Only 8- and 6-digit input yields the 10-character dd/MM/yyyy form that OnOK
                ' accepts, e.g. "14042008" becomes "14/04/2008". Pasted text that is not a number is dropped.
                If Not IsNumeric(Text) Then Text = String.Empty
                Select Case Text.Length
                    Case 8
                        Text = Text.Substring(0, 2) & "/" & Text.Substring(2, 2) & "/" & Text.Substring(4)
                    ' Six digits are read as ddMMyy. The last two digits become the year, and the
                    ' century depends on which field is being left.
                    Case 6
                        Ora = CInt(Text.Substring(4))
                        Text = Text.Substring(0, 2) & "/" & Text.Substring(2, 2) & "/"
                        ' For the end date, years below 10 fall in the 2000s, e.g. "140408"
                        ' becomes "14/04/2008" and "140495" becomes "14/04/1995". The start date
                        ' always uses 19, so "140408" there becomes "14/04/1908".
                        If CType(sender, TextBox).Name = "TextBox4" Then
                            If Ora < 10 Then
                                Text = Text & "20" & Ora.ToString("00")
                            Else
                                Text = Text & "19" & CStr(Ora)
                            End If
                        Else
                            Text = Text & "19" & Ora.ToString("00")
                        End If
                    Case 4
                        Text = "19" & Text
                    Case 2
                        If CType(sender, TextBox).Name = "TextBox4" Then
                            If CInt(Text) < 10 Then
                                Text = "200" & CInt(Text).ToString("00")
                            Else
                                Text = "19" & Text
                            End If
                        Else
                            Text = "19" & CInt(Text).ToString("00")
                        End If
                    ' A lone "0" becomes the sentinel date "01/01/1970" for the start field or
                    ' "01/01/1901" for the end field. These are the same values Paste uses for
                    ' missing dates. Any other single digit clears the field.
                    Case 1
                        If Text = "0" Then
                            If CType(sender, TextBox).Name = "TextBox3" Then
                                Text = "01/01/1970"
                            End If
                            If CType(sender, TextBox).Name = "TextBox4" Then
                                Text = "01/01/1901"
                            End If
                        Else
                            Text = String.Empty
                        End If
                    Case Else
                        Text = String.Empty
                End Select
                CType(sender, TextBox).Text = Text
        End Select
    End Sub

    ''' <summary>
    ''' This is the player position callback. The UpdateStatus overloads reload
    ''' records instead.
    ''' </summary>
    Private Sub Player_PositionChanged(ByVal e As Integer, ByVal Status As String) Handles Player.PositionChanged
        ' Status is the text the player supplies for its current position.
        CurrentLabel.Text = Status
    End Sub

    Private Sub OnSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.SizeChanged
        ' Keeps the video as wide as the right-hand panel.
        Player.SetVideoWidth(SplitContainer1.Panel2.Width)
    End Sub

    Private Sub ExportToExcel()
        Dim filename As String
        filename = String.Empty
        Using SaveFileDialog As SaveFileDialog = New SaveFileDialog
            SaveFileDialog.DefaultExt = "csv"
            SaveFileDialog.Filter = "Excel Files(.csv)|*.csv"
            ' Cancelling the dialog leaves filename empty, and the method returns before any
            ' connection is opened.
            If SaveFileDialog.ShowDialog = DialogResult.OK Then filename = SaveFileDialog.FileName
            SaveFileDialog.Dispose()
        End Using
        If filename = String.Empty Then Return
        Cursor = Cursors.WaitCursor
        Dim d As New Digital.Database.DBase
        Dim i As Integer, j As Integer
        Dim dt As DataTable
        Dim sql As String
        d.Start(Digital.ApplicationData.DbEnv)
        Try
        sql = "select * from Equipaggi"
        d.SQL(sql)
        dt = d.GetDataTable
        Using writer As StreamWriter = New StreamWriter(filename)
            ' The "sep=;" first line tells Excel to split on semicolons. The header that follows
            ' starts with a fixed caption and then lists every column name on the same line.
            writer.WriteLine("sep=;")
            writer.Write("File di Visite del ")
            For i = 0 To d.Columns - 1
                writer.Write(d.GetDataTable.Columns(i).ColumnName & ";")
            Next
            writer.Write(vbCrLf)
            For j = 0 To d.Rows - 1
                For i = 0 To d.Columns - 1
                    ' Date columns are written as dd/MM/yyyy and an empty date as an empty cell;
                    ' every other value is written as returned by GetValue.
                    If dt.Columns(i).DataType.ToString <> "System.DateTime" Then
                        writer.Write(d.GetValue(i) & ";")
                    Else
                        If d.GetValue(i) <> String.Empty Then
                            writer.Write(Format(CDate(d.GetValue(i)), "dd/MM/yyyy") & ";")
                        Else
                            writer.Write(";")
                        End If
                    End If
                Next
                writer.Write(vbCrLf)
                d.MoveNext()
                ' Progress is shown in CodeLabel as row index over last index, and DoEvents
                ' repaints it during the loop. CodeLabel also carries the IdEl that OnOK and the
                ' PageUp handler read, so it keeps the progress text until UpdateStatus runs
                ' again.
                CodeLabel.Text = j.ToString & "/" & (d.Rows - 1).ToString
                Application.DoEvents()
            Next
            writer.Close()
            writer.Dispose()
        End Using
        Finally
            ' The export connection is closed and the cursor restored even when writing throws.
            d.CloseDb()
            Cursor = Cursors.Arrow
        End Try
        If AppHelper.ShowFormattedMessage("Vuoi aprire il documento ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "?", New String() {filename}) = MsgBoxResult.Yes Then
            ' Opens the file with whatever program the system associates with its extension.
            System.Diagnostics.Process.Start(filename)
        End If
        d = Nothing
    End Sub

    ''' <summary>
    ''' Loads a record by IdEl into the labels and the grid using the shared connection. If no row
    ''' matches, the display is left unchanged.
    ''' </summary>
    Private Sub UpdateStatus(ByVal GuideId As Integer)
        Me.Cursor = Cursors.WaitCursor
        Dim sql As String = "Select * from equipaggi where IdEl = " & GuideId.ToString
        DBase.SQL(sql)
        If DBase.Rows = 0 Then
            Me.Cursor = Cursors.Arrow
            Return
        End If
        CodeLabel.Text = DBase.GetValue("IdEl")
        ' The Tag keeps the numeric id that OnOK uses to refresh after an insert; CodeLabel.Text
        ' keeps the IdEl that is written into IDDOC.
        CodeLabel.Tag = GuideId
        MapLabel.Text = DBase.GetValue("AUTISTA") & " - " & DBase.GetValue("AUTISTA2") & " - " & DBase.GetValue("IdDo")
        ' Calling UpdateStatus with the IdEl value read here runs a new query on the shared
        ' connection. That is why the labels are filled before this call.
        UpdateStatus(DBase.GetValue("IdEl"))
        OkButton.Enabled = True
        TextBox1.Focus()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Binds the grid to every Equipaggi row whose iddo equals the given value, then sets widths
    ''' and captions. The result must contain each named column.
    ''' </summary>
    Private Sub UpdateStatus(ByVal IdDoc As String)
        Dim sql As String = "Select * from Equipaggi where iddo = " & IdDoc
        DBase.SQL(sql)
        Grid.DataSource = DBase.GetDataTable
        Grid.Columns("IdEl").Width = 50
        Grid.Columns("IdDo").Width = 50
        Grid.Columns("TARGA").Width = 100
        Grid.Columns("AUTISTAS").Width = 100
        Grid.Columns("DATAINIZIO").Width = 80
        Grid.Columns("DATAFINE").Width = 80
        Grid.Columns("IdEl").HeaderText = "Progr."
        Grid.Columns("IdDo").HeaderText = "Guida"
        Grid.Columns("TARGA").HeaderText = "Trasport."
        Grid.Columns("AUTISTAS").HeaderText = "Guida"
        Grid.Columns("DATAINIZIO").HeaderText = "Data Consegna"
        Grid.Columns("DATAFINE").HeaderText = "Data Arrivo"
    End Sub

    Private Sub Paste()
        Dim RawData As String = String.Empty
        Dim iData As System.Windows.Forms.IDataObject
        ' Only the clipboard's CSV format is read.
        iData = Clipboard.GetDataObject
        Dim Demurrage As String
        Dim Values() As String
        If iData.GetDataPresent(System.Windows.Forms.DataFormats.CommaSeparatedValue) Then
            Dim sr As System.IO.StreamReader
            sr = New System.IO.StreamReader(CType(iData.GetData(DataFormats.CommaSeparatedValue), System.IO.Stream))
            ' Each ReadLine overwrites RawData, so only the last line of a multi-line paste is
            ' used.
            While sr.Peek > 0
                RawData = sr.ReadLine
            End While
        End If
        If RawData = String.Empty Then Return

        If RawData.Split(";"c).Length > 0 Then
            ' Fields are separated by semicolons: plate, driver, start date and end date. For
            ' example, "ab12;cd;;" sets "AB12" and "CD" and leaves both dates at their sentinel
            ' values.
            Values = RawData.Split(";"c)
            TextBox1.Text = Values(0).ToUpper
            If Values.Length > 1 Then TextBox2.Text = Values(1).ToUpper
            If Values.Length > 2 Then
                ' Pasted dates are not reformatted by OnFieldLostFocus, so they need the full
                ' dd/MM/yyyy form to pass the length check in OnOK.
                TextBox3.Text = IIf(Values(2) <> String.Empty, Values(2), "01/01/1970")
            Else
                TextBox3.Text = "01/01/1970"
            End If
            If Values.Length > 3 Then
                TextBox4.Text = IIf(Values(3) <> String.Empty, Values(3), "01/01/1901")
            Else
                TextBox4.Text = "01/01/1901"
            End If
            ' A fifth field is read as Demurrage and tested before the delete of the record whose
            ' IdEl is in CodeLabel.Text. That delete runs before OnOK inserts the pasted row.
            If RawData.Split(";"c).Length > 4 Then
                Demurrage = RawData.Split(";"c)(4).ToUpper
                If Demurrage.StartsWith("") Then
                    Digital.Utils.Utils.ExecuteQuery("delete from Equipaggi where IdEl = " & CodeLabel.Text)
                End If
            End If
            OnOK()
        End If
    End Sub

    Private Sub FormLoad()
        ' Opens the shared connection that stays in use until FormClosed.
        DBase.Start(Digital.ApplicationData.DbEnv)
        Map.SetSelectedFeature(1000000000)
        OkButton.Text = AppHelper.Translate("A")
        ' OK stays disabled until UpdateStatus has loaded a record.
        OkButton.Enabled = False
        Dim num As String = Digital.Utils.Utils.GetItem("Select fDOC from DB where idce = 1")
        ' With no value found, an error is shown and ForzanteTag keeps 0, so later inserts store 0
        ' in its three columns.
        If num = String.Empty Then
            AppHelper.ShowFormattedMessage("Errore Codice", MsgBoxStyle.Critical, "?", New String() {})
        Else
            ForzanteTag = CInt(num)
        End If
        RubricaCittadini.Columns.Add("TARGA", System.Type.GetType("System.String"))
        ' Distinct plates already in the table feed the fallback autocompletion in OnAutoComplete.
        DBase.SQL("Select distinct Targa from Equipaggi order by targa")
        RubricaTrasportatori = DBase.GetDataTable
        ' Distinct non-empty drivers feed OnAutistaSAuto.
        DBase.SQL("Select distinct AutistaS from Equipaggi where autistas <> '' order by autistas")
        RubricaEquipaggi = DBase.GetDataTable
        ' Starting the timer here makes TextBox2 ignore keys for the first half second after
        ' loading as well.
        LastAutoComplete = Now.Ticks
    End Sub

    Private Sub OnOK()
        ' All four fields must be filled, and both dates must be exactly 10 characters long, the
        ' length of dd/MM/yyyy.
        If TextBox1.Text = String.Empty Or TextBox2.Text = String.Empty Or TextBox3.Text = String.Empty Or TextBox4.Text = String.Empty Then
            GraphicLabel2.Text = AppHelper.Translate("Dati Incompleti")
            TextBox1.Focus()
            Return
        End If
        If TextBox3.Text.Length <> 10 Or TextBox4.Text.Length <> 10 Then
            GraphicLabel2.Text = AppHelper.Translate("Dati Data errati")
            TextBox1.Focus()
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim ProgDOC As Integer = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem("fDOC"))
        DBase.SQL("Select * from equipaggi")
        ' Adds a new row through the shared connection. Its IdEl comes from the fDOC lookup just
        ' above, and IDDOC links it to the record shown in CodeLabel.
        DBase.NewRecord()
        DBase.SetValue("IdEl", CStr(ProgDOC))
        DBase.SetValue("TARGA", TextBox1.Text)
        DBase.SetValue("AUTISTAS", TextBox2.Text)
        DBase.SetValue("AUTISTA", "<")
        If TextBox3.Text <> String.Empty Then
            DBase.SetValue("DATAINIZIO", CStr(CDate(TextBox3.Text)))
        End If
        DBase.SetValue("DATAFINE", CStr(CDate(TextBox4.Text)))
        DBase.SetValue("IDDOC", CodeLabel.Text)
        DBase.SetValue("IDDL", CStr(ForzanteTag))
        DBase.SetValue("IDDO", CStr(ForzanteTag))
        DBase.SetValue("IDLU", CStr(ForzanteTag))
        DBase.SetValue("IDCE", CStr(1))
        DBase.SetValue("IDFI", CStr(1))
        ' BARLINE records whether the driver text ends with "/": "1" if it does, "0" otherwise.
        If TextBox2.Text.EndsWith("/") Then
            DBase.SetValue("BARLINE", "1")
        Else
            DBase.SetValue("BARLINE", "0")
        End If
        DBase.SetValue("VADO", "V")
        DBase.SetValue("IDCO", "-")
        DBase.SetValue("FIUME", FileNameCib)
        DBase.UpdateRecord(StringTable.Resolve(-1070171682))

        ' Reloads the current record so the grid shows the row just inserted.
        UpdateStatus(CInt(CodeLabel.Tag))
        Dim ro As DataRow
        ' New plate and driver values are added to the in-memory lists, each only if missing, so
        ' they can be autocompleted on later entries.
        If CheckBox1.Checked AndAlso RubricaCittadini.Select("Targa = '" & TextBox1.Text.Replace("'", ";") & "'").Length = 0 Then
            ro = RubricaCittadini.NewRow
            ro("TARGA") = TextBox1.Text
            RubricaCittadini.Rows.Add(ro)
        End If

        If CheckBox2.Checked AndAlso RubricaTrasportatori.Select("Targa = '" & TextBox1.Text.Replace("'", ";") & "'").Length = 0 Then
            ro = RubricaTrasportatori.NewRow
            ro("TARGA") = TextBox1.Text
            RubricaTrasportatori.Rows.Add(ro)
        End If

        If CheckBox3.Checked AndAlso RubricaEquipaggi.Select("AUTISTAS = '" & TextBox2.Text.Replace("'", ";") & "'").Length = 0 Then
            ro = RubricaEquipaggi.NewRow
            ro("AUTISTAS") = TextBox2.Text
            RubricaEquipaggi.Rows.Add(ro)
        End If


        ' Clears the fields and returns focus to the plate field, ready for the next entry.
        TextBox1.Text = String.Empty
        TextBox2.Text = String.Empty
        TextBox3.Text = String.Empty
        TextBox4.Text = String.Empty
        TextBox1.Tag = "-"
        TextBox1.Focus()

    End Sub

#End Region

End Class
