Imports Digital
Imports Digital.Controls
Imports Digital.Database
Imports Digital.Forms

''' <summary>
''' Digital's controls, form manager, utilities, licence and Excel export, as the forms use them.
''' </summary>
Public Class DigitalTests
    ''' <summary>
    ''' Creates t_kind (ids 1 and 2) and t_rec, whose single row keeps its date as yyyyMMdd text,
    ''' its flag as 'S' and its time as hh:mm. Returns a DBase already started on env for the
    ''' caller's queries.
    ''' </summary>
    Private Shared Function PgTable(env As DBaseEnv) As DBase
        Dim db As New DBase
        db.Start(env)
        db.Execute("DROP TABLE IF EXISTS t_kind; CREATE TABLE t_kind (id integer primary key, descr varchar(20));" &
                   "INSERT INTO t_kind VALUES (1, 'uno'), (2, 'due');" &
                   "DROP TABLE IF EXISTS t_rec; CREATE TABLE t_rec (code integer primary key, kind varchar(5), born varchar(8), flag varchar(1), hour varchar(5));" &
                   "INSERT INTO t_rec VALUES (7, '2', '19990704', 'S', '09:05')")
        Return db
    End Function

    <Fact>
    Public Sub FormManagerLoadsRecordValuesIntoTheControls()
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Dim rs = PgTable(env)
        Dim kind As New ComboBoxEx With {.Tag = "kind"}
        kind.LoadData("t_kind")         ' a bare table name loads its rows
        ' Three items come from the table's two rows, so the list holds one item beyond the rows.
        Assert.Equal(3, kind.Items.Count)
        Dim born As New DateBox With {.Tag = "born"}
        Dim flag As New CheckBoxEx With {.Tag = "flag"}
        Dim hour As New TimeBox With {.Tag = "hour"}
        Dim kindName As New LabelEx With {.Tag = "kind", .Table = "t_kind", .LookupCode = "id", .LookupValue = "descr"}
        ' Each control is matched to a column by its Tag. kindName shares the "kind" column but
        ' shows the value looked up in t_kind.
        Dim ctrls As New List(Of Control) From {kind, born, flag, hour, kindName}

        rs.SQL("SELECT * FROM t_rec")
        Dim fm As New FormManager
        ' Kind '2' selects the item whose data is 2, so the combo shows "due". The flag 'S' checks
        ' the box, and the label looks up descr where id = 2.
        fm.LoadDataValue(rs, ctrls)
        Assert.Equal("due", kind.Text)
        Assert.Equal("19990704", born.NumericValue)
        Assert.Equal(#7/4/1999#, CDate(born.DateValue))
        Assert.True(flag.Checked)
        Assert.Equal("09:05", hour.Text)
        ' On focus, the TimeBox switches to its edit form without the colon, so "09:05" becomes
        ' "0905". The handler is protected, so it is reached by reflection.
        FormJobTests.Run(hour, "OnGotFocus", EventArgs.Empty)
        Assert.Equal("0905", hour.Text)
        Assert.Equal("due", kindName.Text)

        ' Saving builds its UPDATE from hidden strings (DBase.UpdateRecord), so it stops there.
        rs.ModifyRecord()
        ' ModifyRecord must run before SetDataValue and UpdateRecord, and it succeeds on the row
        ' that SQL loaded.
        Assert.False(rs.IsError)
        fm.SetDataValue(rs, ctrls)
        rs.UpdateRecord("t_rec")
        ' The failed UPDATE is reported through IsError, not thrown.
        Assert.True(rs.IsError)
        kind.SelectItemByData("1")
        Assert.Equal("uno", kind.Text)

        ' ClearControls empties every control: the date becomes an empty string, the box is
        ' unchecked, and the TimeBox shows blank even after focus.
        fm.ClearControls(ctrls)
        Assert.Equal(String.Empty, born.DateValue)
        Assert.False(flag.Checked)
        FormJobTests.Run(hour, "OnGotFocus", EventArgs.Empty)
        Assert.Equal(String.Empty, hour.Text)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub AccessCheckFollowsTheStoredLevel()
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        ApplicationData.User = "anna"
        Dim db As New DBase
        db.Start(env)
        db.Execute("DROP TABLE IF EXISTS t_acc; CREATE TABLE t_acc (usr varchar(9), module varchar(9), lvl varchar(1));" &
                   "INSERT INTO t_acc VALUES ('anna', 'Frm005', 'R'), ('anna', 'Frm433', 'N')")
        Dim fm As New FormManager
        Dim shown As New List(Of String)
        AddHandler fm.OnMsgBox, Sub(ByRef p As String, ByRef b As MsgBoxStyle, ByRef t As String) shown.Add(p)
        ' %user% is replaced with ApplicationData.User and %module% with the form name passed in.
        fm.QueryPermission = "SELECT lvl AS value FROM t_acc WHERE usr='%user%' AND module='%module%'"

        ' 'R' gives read-only and 'N' gives no access. A form with no stored row gets full
        ' control.
        Assert.Equal(FormManager.FormAccess.FormReadOnly, fm.GetAccessType("Frm005"))
        Assert.Equal(FormManager.FormAccess.FormNoAccess, fm.GetAccessType("Frm433"))
        Assert.Equal(FormManager.FormAccess.FormFullControl, fm.GetAccessType("Frm999"))
        ' The first argument is the current level and the second the required one: read-only
        ' satisfies read-only but not read-write.
        Assert.True(fm.CheckAccess(FormManager.FormAccess.FormReadOnly, FormManager.FormAccess.FormReadOnly))
        Assert.False(fm.CheckAccess(FormManager.FormAccess.FormReadOnly, FormManager.FormAccess.FormReadWrite))
        Assert.False(fm.CheckAccess(FormManager.FormAccess.FormNoAccess, FormManager.FormAccess.FormReadOnly))
        ' OnMsgBox is counted across all the calls above: two messages in total.
        Assert.Equal(2, shown.Count)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub MaxLengthFollowsTheColumnAndReportsAMissingField()
        Dim env = DatabaseTests.PgEnv()
        Dim rs As New DBase
        rs.Start(env)
        rs.Execute("DROP TABLE IF EXISTS t_len; CREATE TABLE t_len (code varchar(5), note text)")
        rs.SQL("SELECT * FROM t_len")
        Dim code As New TextBoxEx With {.Tag = "code"}
        Dim note As New TextBoxEx With {.Tag = "note"}
        Dim gone As New TextBoxEx With {.Tag = "gone"}
        ' The missing field opens a modal message box, which MessagesOf answers and records.
        ' varchar(5) gives MaxLength 5, while text and the missing field keep the TextBox default
        ' of 32767.
        Dim shown = Dialogs.MessagesOf(Sub() Call New FormManager().SetMaxLength(rs, New List(Of Control) From {code, note, gone}))
        Assert.Equal(5, code.MaxLength)
        Assert.Equal(32767, note.MaxLength)
        Assert.Equal(32767, gone.MaxLength)
        Assert.Equal({ErrorField1 & "gone" & ErrorField2}, shown.ToArray)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub ExecuteProcReturnsTheProcedureRowsAfterAnotherQuery()
        Dim env = DatabaseTests.PgEnv()
        Dim db As New DBase
        db.Start(env)
        db.Execute("CREATE OR REPLACE FUNCTION p_seven() RETURNS TABLE (n integer) AS 'SELECT 7' LANGUAGE sql")
        ' This earlier query loads two rows. ExecuteProc replaces that result with the function's
        ' single row, n = 7.
        db.SQL("SELECT 1 AS n UNION SELECT 2")
        db.ExecuteProc("p_seven", True)
        Assert.Equal(1, db.Rows)
        Assert.Equal("7", db.GetValue("n"))
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub OutlookBoxPutsTheFirstGroupOnTop()
        Dim t As New DataTable
        t.Columns.Add("Code")
        t.Columns.Add("Description")
        t.Rows.Add("A", "Anagrafiche")
        t.Rows.Add("C", "Contabilita")
        Using f As New Form, box As New CompoundControls.OutlookBox With {.Dock = DockStyle.Fill}
            f.Controls.Add(box)
            box.Create(t)
            ' Buttons are laid out only once the form is shown, so their Top values are compared
            ' after Show.
            f.Show()
            Dim top = box.Controls.OfType(Of Button).ToDictionary(Function(b) b.Text, Function(b) b.Top)
            Assert.True(top("Anagrafiche") < top("Contabilita"))
        End Using
    End Sub

    <Fact>
    Public Sub UtilsConvertsNullsAndTextSafely()
        Assert.Equal(String.Empty, Utils.Utils.CStrEx(DBNull.Value))
        ' Conversions fall back instead of throwing: DBNull gives an empty string and non-numeric
        ' text gives 0. AbsEx reads the number in the current culture's decimal format.
        Assert.Equal(0, Utils.Utils.CLngEx("abc"))
        Assert.Equal(2.5, Utils.Utils.AbsEx("-2.5".Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)))
        Assert.False(Utils.Utils.CBoolEx(String.Empty))
        Assert.Equal(42, Utils.Utils.CIntEx(42.4))
    End Sub

    <Fact>
    Public Sub ExecuteQueryAndGetItemUseTheSharedConnection()
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS t_q; CREATE TABLE t_q (v integer); INSERT INTO t_q VALUES (5)")
        ' GetItem reads the column aliased "value". A query that returns no row gives an empty
        ' string.
        Assert.Equal("5", Utils.Utils.GetItem("SELECT v AS value FROM t_q"))
        Assert.Equal(String.Empty, Utils.Utils.GetItem("SELECT v AS value FROM t_q WHERE v = 6"))
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub DynamicMenuBuildsTopLevelItemsFromATable()
        Dim t As New DataTable
        For Each c In {"PADRE", "TAG", "DESCRIZIONE", "ICONA", "ORDINE"}
            t.Columns.Add(c, GetType(String))
        Next
        ' The rows are added out of order. The one with an empty PADRE and ORDINE "1" still
        ' becomes the first top-level item.
        t.Rows.Add("totale", "B", "Secondo", DBNull.Value, "2")
        t.Rows.Add("", "A", "Primo", "ico1", "1")
        Dim menu As New MenuStrip
        Dim dm As New Utils.DynamicMenu
        Dim asked As New List(Of String)
        AddHandler dm.OnImageRequest, Sub(tag As String, ByRef img As System.Drawing.Image) asked.Add(tag)
        ' The sub-menu filter is a blanked literal ("='Aroot'"), so building the children stops
        ' with an evaluation error after the first top-level item.
        Assert.Throws(Of SyntaxErrorException)(Sub() dm.Create(t, menu))
        Assert.Equal("Primo", menu.Items(0).Text)
        ' The image request receives the row's ICONA value. The second row's DBNull icon is never
        ' asked for, because building stops first.
        Assert.Equal({"ico1"}, asked.ToArray)
        ' The column names are lower-cased in the menu's table.
        Assert.Equal("padre", dm.MenuTable.Columns(0).ColumnName)
    End Sub

    <Fact>
    Public Sub LicenceRefusesAMadeUpKey()
        Dim lic As New Security.License
        Assert.False(lic.CheckLicense("0123456789ABCDEF"))
        Assert.False(lic.CheckLicense("not a key"))
    End Sub

    <Fact>
    Public Sub ExcelExportWritesARealFile()
        Dim dt As New DataTable
        dt.Columns.Add("Nome", GetType(String))
        dt.Columns.Add("Anni", GetType(Int16))
        dt.Rows.Add("Rossi", 42)
        Dim xl As New Office.ExcelObject
        Assert.True(xl.Start())
        xl.Export(dt, 3, 1)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".csv")
        Assert.True(xl.Save(file))
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal(4, lines.Length)
        Assert.StartsWith("Nome", lines(2))
        Assert.StartsWith("Rossi", lines(3))
        Assert.EndsWith("42", lines(3))
        IO.File.Delete(file)
    End Sub
End Class
