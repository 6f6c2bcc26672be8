Imports System.Reflection
Imports System.Threading
Imports Dalsano
Imports Digital
Imports Digital.Controls
Imports Digital.Database

''' <summary>
''' Controls and small dialogs the forms build on: video player, rich-text editor, socket object,
''' data-bound controls, code lookup and the main window's left panel.
''' </summary>
Public Class ControlJobTests
    ''' <summary>
    ''' Matches instance members of any access, so the tests can reach the Friend WithEvents
    ''' controls and Private handlers; Shared members are not matched by these flags.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ' Friend WithEvents controls and Private handlers of the program, reached by name.
    Private Shared Function Part(owner As Object, name As String) As Object
        ' WithEvents controls are exposed as properties, so this reads a property, not a field. If
        ' the name does not exist, GetProperty returns Nothing and the call fails with a
        ' NullReferenceException rather than a clear message.
        Return owner.GetType().GetProperty(name, Flags).GetValue(owner)
    End Function

    Private Shared Sub Handler(owner As Object, name As String, ParamArray args() As Object)
        ' Reflection's Invoke wraps anything the handler throws in a TargetInvocationException.
        ' That is why tests that expect a failure check InnerException for the real cause.
        owner.GetType().GetMethod(name, Flags).Invoke(owner, args)
    End Sub

    ''' <summary>
    ''' Polls the condition every 20 ms and pumps the message loop each time, so timers, socket
    ''' callbacks and control events queued for this thread can run. After 5000 ms it returns
    ''' without failing, so the assertion that follows is what reports a timeout.
    ''' </summary>
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim sw = Stopwatch.StartNew()
        While Not cond() AndAlso sw.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub VideoPlayerOpensPlaysPausesAndStopsAFile()
        Dim file = IO.Path.GetTempFileName()
        Dim vp As New VideoPlayer With {.Width = 640}
        Dim ticks As New List(Of String)
        AddHandler vp.PositionChanged, Sub(pos As Integer, text As String) ticks.Add(pos & "|" & text)
        vp.OpenFile(file)
        ' Setting only Width to 640 gives a Height of 480 after opening, a 4:3 ratio;
        ' SetVideoWidth(160) below likewise gives 120.
        Assert.Equal(480, vp.Height)
        Assert.Equal(file, vp.GetCurrentFile())
        ' The duration text reads as hours.minutes.seconds, here 60 seconds. The position ticks
        ' use the same format, so position 1 shows as 00.00.01.
        Assert.Equal("00.01.00", vp.GetDurationText())

        vp.Play2()
        Assert.Equal(VideoPlayer.PlaybackState.Play, vp.GetPlaybackState())
        ' PositionChanged fires only while playback advances, so the first tick must be waited for
        ' before it is read.
        WaitFor(Function() ticks.Count > 0)
        Assert.Equal("1|00.00.01", ticks(0))
        vp.Pause2()
        Assert.Equal(VideoPlayer.PlaybackState.Pause, vp.GetPlaybackState())
        ' A seek past the end is clamped to the duration: asking for 75 s on this 60 s file gives
        ' 60. A seek inside the range, such as 12, is kept as asked.
        vp.SeekTo(75)
        Assert.Equal(60, vp.GetPositionSeconds())
        vp.SeekTo(12)
        Assert.Equal(12, vp.GetPositionSeconds())

        ' Stop resets the position to 0 as well as the state, unlike Pause.
        vp.Stop()
        Assert.Equal(VideoPlayer.PlaybackState.Stop, vp.GetPlaybackState())
        Assert.Equal(0, vp.GetPositionSeconds())
        vp.SetVideoWidth(160)
        Assert.Equal(New Drawing.Size(160, 120), vp.Size)

        ' Opening another file stops the one that plays.
        vp.Play2()
        ' Kept in a local, so the state checked after OpenFile is that of the object that was
        ' playing, whatever Player holds afterwards.
        Dim playing = CType(Part(vp, "Player"), Microsoft.DirectX.AudioVideoPlayback.Video)
        vp.OpenFile(file)
        Assert.Equal(Microsoft.DirectX.AudioVideoPlayback.StateFlags.Stopped, playing.State)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub RichTextEditorButtonsFormatTheSelection()
        ' Not shown: Mono's RichTextBox keeps the Font the editor disposes after setting it, so
        ' painting or formatting the same text again fails (RichTextEditor.vb:304/318).
        Dim ed As New RichTextEditor
        ' The editor is never shown, so its Load handler is invoked directly; the font list and
        ' the fixed size list are filled there.
        Handler(ed, "RichTextEditor_Load", ed, EventArgs.Empty)
        Dim box = CType(Part(ed, "RtfBox"), RichTextBox)
        Dim fonts = CType(Part(ed, "FontList"), ToolStripComboBox)
        Dim sizes = CType(Part(ed, "FontSize"), ToolStripComboBox)
        Assert.True(fonts.Items.Count > 0)
        Assert.Equal({"8", "10", "12", "14", "16", "18", "20"}, sizes.Items.Cast(Of String).ToArray)
        ' PerformClick raises the button's Click, so the editor's own handler formats whatever
        ' RtfBox has selected at that moment.
        Dim click = Sub(name As String) CType(Part(ed, name), ToolStripButton).PerformClick()
        box.Text = "ciao bel mondo"

        ' The three ranges do not overlap: 0–4 is "ciao", 9–14 is "mondo", 5–8 is "bel". Each one
        ' gets a different format, so a format that spills onto a neighbour shows up below.
        box.Select(0, 4)
        click("BoldButton")
        box.Select(9, 5)
        click("ItalicButton")
        box.Select(5, 3)
        ' Choosing an item in the size combo applies that size to the current selection, just like
        ' a button click.
        sizes.SelectedItem = "14"
        ' Each range is selected again to read its font back; "ciao" must be bold but not italic.
        box.Select(0, 4)
        Assert.True(box.SelectionFont.Bold)
        Assert.False(box.SelectionFont.Italic)
        box.Select(9, 5)
        Assert.True(box.SelectionFont.Italic)
        box.Select(5, 3)
        Assert.Equal(14.0F, box.SelectionFont.Size)

        click("CenterAlignButton")
        Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment)
        ' Mono's RichTextBox does not keep SelectionIndent, so each click starts again from 0.
        Dim indent = CType(Part(ed, "IndentLabel"), ToolStripLabel)
        ' One indent click shows "10 cm", and one outdent takes it back to "0 cm".
        click("IndentButton")
        Assert.Equal("10 cm", indent.Text)
        click("OutdentButton")
        Assert.Equal("0 cm", indent.Text)

        ' The formatting above marks the editor modified, and ClearText resets that flag as well
        ' as the text.
        Assert.True(ed.IsModified())
        ed.ClearText()
        Assert.False(ed.IsModified())
    End Sub

    <Fact>
    Public Sub DocumentEditorStaysUnsavedUntilAFileIsWritten()
        ' DocumentBrowserForm's editor: typing marks it dirty; saving with no loaded file writes
        ' nothing and keeps it dirty; saving a loaded template clears it.
        Dim ed As New DocumentEditor
        ' Sends the keystroke through the editor's private KeyPress handler, the only step here
        ' that marks the document dirty.
        Dim typed = Sub() Handler(ed, "MyTextControl_KeyPress", ed, New KeyPressEventArgs("a"c))
        typed()
        ' No file is loaded yet, so saving writes nothing and the dirty flag stays set.
        ed.SaveDocument()
        Assert.True(ed.IsDirty())
        Dim file = IO.Path.GetTempFileName()
        ' A minimal RTF body, so LoadFile has a real document to read and a path to save back to.
        IO.File.WriteAllText(file, "{\rtf1 ciao}")
        ed.LoadFile(file)
        typed()
        ed.SaveDocument()
        Assert.False(ed.IsDirty())
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SocketObjectCarriesTextBothWaysOnLoopback()
        ' Binding to port 0 lets the system pick a free port. The probe is stopped again only to
        ' learn that number for the server.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()

        Dim server As New Network.SocketObject
        Dim accepted As Network.SocketObject = Nothing
        Dim atServer As String = Nothing, atClient As String = Nothing
        Dim closed As Boolean
        ' OnListening hands over the socket of each accepted connection. Its read and disconnect
        ' handlers are attached here, before the client can send anything.
        AddHandler server.OnListening, Sub(ByRef s As Network.SocketObject)
                                           AddHandler s.OnRead, Sub(ByRef x As Network.SocketObject, t As String, b As Byte()) atServer &= t
                                           AddHandler s.OnDisconnect, Sub(ByRef x As Network.SocketObject) closed = True
                                           accepted = s
                                       End Sub
        Assert.True(server.Listen(port))

        Dim client As New Network.SocketObject
        AddHandler client.OnRead, Sub(ByRef x As Network.SocketObject, t As String, b As Byte()) atClient &= t
        Assert.True(client.Connect("127.0.0.1", port))
        ' The server-side socket exists only after the accept, so writing before this wait could
        ' find accepted still Nothing.
        WaitFor(Function() accepted IsNot Nothing)
        client.Write("ciao server")
        ' Received text is appended rather than assigned, so data that arrives in several reads
        ' still adds up to the full string the wait compares against.
        WaitFor(Function() atServer = "ciao server")
        Assert.Equal("ciao server", atServer)
        ' Write also takes raw bytes; encoded as ASCII, "ok" reaches the client's OnRead as text.
        accepted.Write(Text.Encoding.ASCII.GetBytes("ok"))
        WaitFor(Function() atClient = "ok")
        Assert.Equal("ok", atClient)
        ' The accepted socket reports the listening port, not the client's ephemeral one.
        Assert.Equal(port, accepted.Port)

        ' Closing the client side raises OnDisconnect on the server's accepted socket.
        client.Close()
        WaitFor(Function() closed)
        Assert.True(closed)
        accepted.Close()
        server.Close()
    End Sub

    <Fact>
    Public Sub ListViewExBuildsColumnsAndItemsFromATable()
        Dim dt As New DataTable
        dt.Columns.Add("Nome", GetType(String))
        dt.Columns.Add("Nato", GetType(Date))
        dt.Columns.Add("Anni", GetType(Integer))
        ' VB date literals are month/day/year, so this is 4 July 1999.
        dt.Rows.Add("Rossi", #7/4/1999#, 42)
        dt.Rows.Add("Bianchi", DBNull.Value, 7)
        Dim lv As New ListViewEx
        ' Both events pass their object ByRef before it is added, so handlers can rewrite header
        ' text or item colours.
        AddHandler lv.OnColumnAdding, Sub(ByRef h As ColumnHeader) h.Text = h.Text.ToUpper
        AddHandler lv.OnRowAdding, Sub(ByRef it As ListViewItem) If it.Text = "Bianchi" Then it.ForeColor = Drawing.Color.Red
        lv.DataSource(dt)

        Assert.Equal({"NOME", "NATO", "ANNI"}, lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray)
        ' Alignment follows the column type: String left, Date centred, Integer right.
        Assert.Equal({HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right},
                     lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.TextAlign).ToArray)
        Assert.Equal(2, lv.Items.Count)
        ' SubItems are keyed by column name. A DBNull date in the second row becomes an empty
        ' string, not a formatted value.
        Assert.Equal("42", lv.Items(0).SubItems("Anni").Text)
        Assert.Equal(String.Empty, lv.Items(1).SubItems("Nato").Text)
        Assert.Equal(Drawing.Color.Red, lv.Items(1).ForeColor)

        ' OneTime keeps the first columns for a later table.
        lv.AutoGenerateColumns = ListViewEx.AutoGenerateValues.OneTime
        ' With OneTime, the new "Extra" column is ignored and the three first columns stay. Rows
        ' are still reloaded, so only the remaining row is listed.
        dt.Columns.Add("Extra", GetType(String))
        dt.Rows.RemoveAt(1)
        lv.DataSource(dt)
        Assert.Equal(3, lv.Columns.Count)
        Assert.Equal(1, lv.Items.Count)
    End Sub

    <Fact>
    Public Sub NumberBoxFiltersKeysLimitsDigitsAndFormatsOnLeaving()
        Dim nb As New NumberBox With {.IntegerLength = 3, .DecimalLength = 2}
        ' Runs one keystroke through the private KeyPress handler. It returns True when the key is
        ' let through, that is when Handled stays False.
        Dim key = Function(c As Char)
                      Dim e As New KeyPressEventArgs(c)
                      Handler(nb, "NumberBox_KeyPress", nb, e)
                      Return Not e.Handled
                  End Function
        Assert.False(key("a"c))
        ' A minus sign is refused until AllowNegative is set.
        Assert.False(key("-"c))
        nb.AllowNegative = True
        Assert.True(key("-"c))
        Assert.True(key("5"c))

        ' A key that would give three decimals is undone.
        Dim sep = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' The separator comes from the current culture, so these texts match the box's own parsing
        ' on any machine.
        nb.Text = "12" & sep & "34"
        ' The handler sees "12.34" plus '5'. Setting Text to what the key would have produced,
        ' three decimals, is then undone back to the previous text.
        key("5"c)
        nb.Text = "12" & sep & "345"
        Assert.Equal("12" & sep & "34", nb.Text)
        ' So is a key that would give four integer digits.
        nb.Text = "123" & sep
        ' The same check on the integer part: "123" plus a '9' in front would be four digits, more
        ' than IntegerLength 3, so the text reverts.
        key("9"c)
        nb.Text = "9123" & sep
        Assert.Equal("123" & sep, nb.Text)
        nb.Text = "5"
        ' On leaving, the value is padded to 3 integer and 2 decimal digits, so "5" becomes 005.00
        ' with the culture's separator. DatabaseValue is always "005.00" with a dot, whatever the
        ' culture.
        nb.FocusOut()
        Assert.Equal((5.0).ToString("000.00"), nb.Text)
        Assert.Equal(5.0, nb.Number)
        Assert.Equal("005.00", nb.DatabaseValue)
    End Sub

    <Fact>
    Public Sub DropDownExLooksUpTypedTextOnPostgreSQL()
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        ' The table is dropped and recreated, so each run starts from the same three rows.
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS t_city; CREATE TABLE t_city (id integer, name varchar(20));" &
                                 "INSERT INTO t_city VALUES (1, 'Roma'), (2, 'Rovigo'), (3, 'Milano')")
        Dim dd As New DropDownEx With {.ValueMember = "id", .DisplayMember = "name", .TableName = "t_city", .LookupMember = "name"}
        dd.Text = "ro"
        ' KeyUp runs the lookup on LookupMember. "ro" matches "Roma" and "Rovigo" whatever the
        ' case, but not "Milano", and the typed text is left as it was.
        Handler(dd, "DropDownEx_KeyUp", dd, New KeyEventArgs(Keys.O))
        Assert.Equal({"Roma", "Rovigo"}, dd.Items.Cast(Of ItemObject).Select(Function(i) i.Text).ToArray)
        Assert.Equal("ro", dd.Text)

        ' Leaving takes the first match; text matching nothing is cleared.
        Handler(dd, "DropDownEx_LostFocus", dd, EventArgs.Empty)
        ' LostFocus keeps only the first match and selects it. The item's Data is the ValueMember
        ' as a string ("1"), and its Text replaces what was typed.
        Assert.Equal(1, dd.Items.Count)
        Assert.Equal("1", CType(dd.SelectedItem, ItemObject).Data)
        Assert.Equal("Roma", dd.Text)
        dd.Text = "zz"
        Handler(dd, "DropDownEx_KeyUp", dd, New KeyEventArgs(Keys.Z))
        ' "zz" matches nothing, so the list empties. Leaving the control then clears the text
        ' instead of keeping an unmatched value.
        Assert.Equal(0, dd.Items.Count)
        Handler(dd, "DropDownEx_LostFocus", dd, EventArgs.Empty)
        Assert.Equal(0, dd.Items.Count)
        Assert.Equal(String.Empty, dd.Text)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub ShowLookupFillsTheGridAndReturnsThePickedCode()
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS t_code; CREATE TABLE t_code (code varchar(5), descr varchar(20));" &
                                 "INSERT INTO t_code VALUES ('A1', 'Primo'), ('B2', 'Secondo')")
        ' After the pick, the box tagged "code" gets the code column and the label gets the
        ' description, as the asserts below show.
        Dim code As New TextBoxEx With {.Tag = "code"}
        Dim label As New LabelEx With {.Tag = "lbcode"}
        Dim button As New ButtonEx With {.Field = "code"}
        Dim rows As Integer, message As String = Nothing

        ' The dialog is modal: once it is open, sort by code downwards and confirm the top row.
        Dim pick As New Windows.Forms.Timer With {.Interval = 200}
        ' ShowLookup blocks inside a modal dialog. A Windows Forms timer ticks on this thread
        ' within that dialog's message loop, so it can reach the open dialog.
        AddHandler pick.Tick, Sub()
                                  Dim dlg = Application.OpenForms.OfType(Of Forms.Lookup).FirstOrDefault
                                  If dlg Is Nothing Then Return
                                  ' Ticks before the dialog opens just return. The first tick that
                                  ' finds it stops the timer, so the pick runs exactly once.
                                  pick.Stop()
                                  Dim grid = CType(Part(dlg, "Grid"), DataGridView)
                                  ' The row count and the status text are read before sorting,
                                  ' while they still describe the loaded query.
                                  rows = grid.Rows.Count
                                  message = CType(Part(dlg, "MsgLabel"), Label).Text
                                  ' Sorting the code column in descending order puts B2 first.
                                  ' Making its cell current and clicking OK then returns B2 and
                                  ' "Secondo".
                                  grid.Sort(grid.Columns(0), System.ComponentModel.ListSortDirection.Descending)
                                  grid.CurrentCell = grid.Rows(0).Cells(0)
                                  CType(Part(dlg, "OkButton"), Button).PerformClick()
                              End Sub
        pick.Start()
        Utils.Utils.ShowLookup(New List(Of Control) From {code, label}, button, "SELECT code, descr FROM t_code ORDER BY code")

        Assert.Equal(2, rows)
        Assert.Equal("2 record trovati", message)
        Assert.Equal("B2", code.Text)
        Assert.Equal("Secondo", label.Text)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub MainToolbarHandlerStopsAtAppHelperUnderMono()
        ' The window is made without AppHelper, but MainToolbar_ButtonClick also reads
        ' AppHelper.Settings (MainMdiForm.vb:315); Mono initialises the module (beforefieldinit)
        ' when it compiles the handler, so even the hide button stops at DataStore.vb:92.
        Dim main As New MainMdiForm
        ' Handler's reflective Invoke wraps the failure; the TypeInitializationException inside it
        ' comes from the AppHelper module.
        Dim ex = Assert.Throws(Of TargetInvocationException)(
            Sub() Handler(main, "MainToolbar_ButtonClick", Part(main, "HidePanelButton"), EventArgs.Empty))
        Assert.IsType(Of TypeInitializationException)(ex.InnerException)
        main.Dispose()
    End Sub
End Class
