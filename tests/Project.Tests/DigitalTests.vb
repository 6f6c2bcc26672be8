Imports Digital
Imports Digital.Controls
Imports Digital.Database
Imports Digital.Forms

''' <summary>
''' Digital's controls, form manager, utilities, licence and Excel export, as the forms use them.
''' </summary>
Public Class DigitalTests
    Private Shared Function PgTable(env As DBaseEnv) As DBase
        Dim db As New DBase
        db.Start(env)
        db.Execute("DROP TABLE IF EXISTS t_kind; CREATE TABLE t_kind (id integer primary key, descr varchar(20));" &
                   "INSERT INTO t_kind VALUES (1, 'uno'), (2, 'due');" &
                   "DROP TABLE IF EXISTS t_rec; CREATE TABLE t_rec (code integer primary key, kind varchar(5), born varchar(8), flag varchar(1));" &
                   "INSERT INTO t_rec VALUES (7, '2', '19990704', 'S')")
        Return db
    End Function

    <Fact>
    Public Sub FormManagerLoadsRecordValuesIntoTheControls()
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Dim rs = PgTable(env)
        Dim kind As New ComboBoxEx With {.Tag = "kind"}
        kind.LoadData("SELECT id, descr FROM t_kind ORDER BY id")
        Assert.Equal(3, kind.Items.Count)
        Dim born As New DateBox With {.Tag = "born"}
        Dim flag As New CheckBoxEx With {.Tag = "flag"}
        Dim ctrls As New List(Of Control) From {kind, born, flag}

        rs.SQL("SELECT * FROM t_rec")
        Dim fm As New FormManager
        fm.LoadDataValue(rs, ctrls)
        Assert.Equal("due", kind.Text)
        Assert.Equal("19990704", born.NumericValue)
        Assert.True(flag.Checked)

        ' Saving builds its UPDATE from hidden strings (DBase.UpdateRecord), so it stops there.
        rs.ModifyRecord()
        fm.SetDataValue(rs, ctrls)
        rs.UpdateRecord("t_rec")
        Assert.True(rs.IsError)
        kind.SelectItemByData("1")
        Assert.Equal("uno", kind.Text)

        fm.ClearControls(ctrls)
        Assert.Equal(String.Empty, born.DateValue)
        Assert.False(flag.Checked)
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
        fm.QueryPermission = "SELECT lvl AS value FROM t_acc WHERE usr='@USER' AND module='@MODULE'"

        Assert.Equal(FormManager.FormAccess.FormReadOnly, fm.GetAccessType("Frm005"))
        Assert.Equal(FormManager.FormAccess.FormNoAccess, fm.GetAccessType("Frm433"))
        Assert.Equal(FormManager.FormAccess.FormFullControl, fm.GetAccessType("Frm999"))
        Assert.True(fm.CheckAccess(FormManager.FormAccess.FormReadOnly, FormManager.FormAccess.FormReadOnly))
        Assert.False(fm.CheckAccess(FormManager.FormAccess.FormReadOnly, FormManager.FormAccess.FormReadWrite))
        Assert.False(fm.CheckAccess(FormManager.FormAccess.FormNoAccess, FormManager.FormAccess.FormReadOnly))
        Assert.Equal(2, shown.Count)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub UtilsConvertsNullsAndTextSafely()
        Assert.Equal(String.Empty, Utils.Utils.CStrEx(DBNull.Value))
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
        Assert.Equal({"ico1"}, asked.ToArray)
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
        xl.Export(dt, 1, 1)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".csv")
        Assert.True(xl.Save(file))
        Dim text = IO.File.ReadAllText(file)
        Assert.Contains("Nome", text)
        Assert.Contains("Rossi", text)
        Assert.Contains("42", text)
        IO.File.Delete(file)
    End Sub
End Class
