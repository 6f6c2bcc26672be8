Imports System.Reflection
Imports Dalsano
Imports Digital
Imports Digital.Controls
Imports Project.Tests.FormJobTests

''' <summary>
''' Rules on the jobs' paths, run through the forms' own handlers on
''' PostgreSQL (TEST_PG). Where a path goes on into the AppHelper module it stops there with a
''' TypeInitializationException; the tests check what ran before it.
''' </summary>
Public Class DalsanoRuleTests
    Private Shared Sub StopsAtAppHelper(target As Object, name As String, ParamArray args() As Object)
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Run(target, name, args))
        Assert.IsType(Of TypeInitializationException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub ExportDialogGivesEachTypeItsCase()
        ' DlgExcel → AppHelper.ExportDataTable's Case 1/2/3. Its Load takes the captions from
        ' AppHelper, so the three tagged items are added here.
        Dim d As New DlgExcel
        Dim box = CType(Member(d, "TypeBox"), ComboBox)
        For Each tag In {"IMPLICIT", "XLS", "TXT"}
            box.Items.Add(New ItemObject(String.Empty, tag))
        Next
        CType(Member(d, "TextBox1"), TextBox).Text = "out.csv"
        For i = 0 To 2
            box.SelectedIndex = i
            Run(d, "OkButton_Click", Nothing, EventArgs.Empty)
            Assert.Equal(DialogResult.OK, d.DialogResult)
            Assert.Equal(i + 1, d.ExportType)
        Next
        ' A file type with no path asks for one (the message goes through AppHelper).
        CType(Member(d, "TextBox1"), TextBox).Text = String.Empty
        StopsAtAppHelper(d, "OkButton_Click", Nothing, EventArgs.Empty)
        ' Browsing for a text file builds a description|pattern filter (the caption from AppHelper).
        StopsAtAppHelper(d, "BrowseButton_Click", Nothing, EventArgs.Empty)
        d.Dispose()
    End Sub

    <Fact>
    Public Sub DiaryOpenedForAFolderShowsOnlyItsRows()
        ' Frm702 as DetailForm opens it: IdFascicolo set, OnCustomFilter narrows FormInit's query.
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS sgddiario; CREATE TABLE sgddiario (code integer, idsgdfasc integer, operator integer, typeind integer, datapre date, dataass date, datacomp date, datasal date);" &
                                 "INSERT INTO sgddiario (code, idsgdfasc) VALUES (1, 9), (2, 4)")
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")   ' the designer's dates
        Dim f As New Frm702 With {.IdFascicolo = "9"}
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Utils.Utils.CreateControlsList(f, CType(Member(f, "CtrlList"), List(Of Control)))
        Run(f, "FormInit")
        Assert.Equal(1, f.ResultSet.Rows)
        Assert.Equal("1", f.ResultSet.GetValue("code"))
        f.Dispose()
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub ConditionsAreAddedFromTheUnlinkedListAndRemovedFromTheLinkedOne()
        ' E5 (RecordLinkForm2): ListView1 holds the supplier's conditions, ListView2 the others.
        ' Its Load ends in AppHelper.TranslateForm, so DisplayData is called as Load calls it; the
        ' headers, which AppHelper lays out, are given here, and each list gets its handle, without
        ' which Mono keeps no selection.
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS consfisso; CREATE TABLE consfisso (cod integer, impfisso numeric);" &
                                 "INSERT INTO consfisso VALUES (1, 10), (2, 20), (3, 30);" &
                                 "DROP TABLE IF EXISTS forncons; CREATE TABLE forncons (idforn integer, cod integer);" &
                                 "INSERT INTO forncons VALUES (5, 1), (6, 2)")
        Dim f As New RecordLinkForm2 With {.IdRecord = 5}
        Dim linked = CType(Member(f, "ListView1"), ListViewEx)
        Dim unlinked = CType(Member(f, "ListView2"), ListViewEx)
        For Each list In {linked, unlinked}
            list.AutoGenerateColumns = ListViewEx.AutoGenerateValues.Never
            list.Columns.Add(New ColumnHeader With {.Tag = "cod"})
            list.Handle.ToString()
        Next
        Run(f, "DisplayData")
        Assert.Equal({"1"}, linked.Items.Cast(Of ListViewItem).Select(Function(x) x.Text))
        Assert.Equal({"2", "3"}, unlinked.Items.Cast(Of ListViewItem).Select(Function(x) x.Text).OrderBy(Function(x) x))
        unlinked.Items.Cast(Of ListViewItem).First(Function(x) x.Text = "3").Selected = True
        Run(f, "AddButton_Click", Nothing, EventArgs.Empty)
        Assert.Equal("2", Utils.Utils.GetItem("SELECT COUNT(*) AS value FROM forncons WHERE idforn = 5"))
        linked.Items.Cast(Of ListViewItem).First(Function(x) x.Text = "1").Selected = True
        Run(f, "RemoveButton_Click", Nothing, EventArgs.Empty)
        Assert.Equal("3", Utils.Utils.GetItem("SELECT string_agg(cod::text, ',') AS value FROM forncons WHERE idforn = 5"))
        Assert.True(f.Changed)
        ' A typed filter narrows the linked list of the same supplier.
        CType(Member(f, "TextBox2"), TextBox).Text = "30"
        Run(f, "DisplayData")
        Assert.Equal({"3"}, linked.Items.Cast(Of ListViewItem).Select(Function(x) x.Text))
        f.Dispose()
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub ProtocolCodeCarriesTheTwoDigitYear()
        ' G3 (RecordDetailForm2): saving builds number, year, month, number, item count and the
        ' mod-93 check into num_competenza.
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS posta; CREATE TABLE posta (num_pratica integer, num_competenza varchar(40));" &
                                 "INSERT INTO posta VALUES (12, NULL)")
        Dim f As New RecordDetailForm2
        CType(Member(f, "CodeNumberBox"), NumberBox).Value = "12"
        CType(Member(f, "ProgressiveNumberBox"), NumberBox).Value = "4"
        Run(f, "FrmBase_OnUpdateData", True)
        Dim code = "00012" & Today.Year.ToString.Substring(2).PadLeft(4, "0"c) & Today.Month.ToString("0000") & "00012" & "0000"
        code &= (CDec(code) Mod 93).ToString("0000")
        Assert.Equal(code, Utils.Utils.GetItem("SELECT num_competenza AS value FROM posta WHERE num_pratica = 12"))
        f.Dispose()
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub ModifiedProfileIsWrittenAndReadBack()
        ' Frm940: Modify takes the edited fields and writes Profiles.xml (under a private
        ' XDG_CONFIG_HOME, Mono's ApplicationData folder).
        Dim home = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)
        Try
            CurrentProfile.ProfileName = "Ufficio"
            CurrentProfile.Server = "vecchio"
            CurrentProfile.SaveCurrentProfile()
            Dim f As New Frm940
            f.Show()
            Dim server = CType(Member(f, "ServerBox"), TextBox)
            Assert.Equal("vecchio", server.Text)
            server.Text = "127.0.0.1"
            Run(f, "ModifyButton_Click", Nothing, EventArgs.Empty)
            f.Close()
            Dim saved As New DataTable
            saved.ReadXml(IO.Path.Combine(dir, "Dalsano", "Profiles.xml"))
            Assert.Equal("127.0.0.1", saved.Select("ProfileName = 'Ufficio'")(0)("Server"))
        Finally
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub ScheduleStepsByDays()
        ' PrepaymentScheduleDialog's preview: three payments 30 days apart. Its Load takes the
        ' interval captions from AppHelper, so the item is added here with ReloadData's value.
        Dim d As New PrepaymentScheduleDialog
        Dim start = #1/31/2025#
        CType(Member(d, "DateBox1"), DateTimePicker).Value = start
        CType(Member(d, "NumberBox1"), NumericUpDown).Value = 3
        Dim box = CType(Member(d, "ComboBox1"), ComboBox)
        box.Items.Add(New ItemObject(String.Empty, "30"))
        box.SelectedIndex = 0
        Assert.Equal({start, start.AddDays(30), start.AddDays(60)}.Select(Function(x) x.ToShortDateString),
                     CType(Member(d, "ListBox1"), ListBox).Items.Cast(Of String))
        Assert.Equal(CStr(start.AddDays(60)), CType(Member(d, "LastDateLabel"), Label).Text)
        d.Dispose()
    End Sub

    <Fact>
    Public Sub CalendarLoadsAt96DpiAndTheEditFormRefreshesIt()
        ' CalendarForm's Load at 96 DPI keeps its font and goes on to LoadWorkers (AppHelper).
        ' RecordEditForm2's UpdateCaller reloads the CalendarForm among its MDI siblings: LoadList
        ' runs both its queries, then stops at SecondEntriesList.Columns.RemoveAt(2), as that list
        ' makes no columns (AutoGenerateColumns None).
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Dim main As New Form With {.IsMdiContainer = True}
        Dim cal As New CalendarForm With {.MdiParent = main}
        StopsAtAppHelper(cal, "Form_Load", cal, EventArgs.Empty)
        Dim edit As New RecordEditForm2 With {.MdiParent = main}
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Run(edit, "UpdateCaller"))
        Assert.IsType(Of ArgumentOutOfRangeException)(ex.InnerException)
        Assert.StartsWith("SELECT * FROM Activity", CStr(Member(cal, "m_sCurrentSearch")))
        main.Dispose()
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub TranslatorDropsUntranslatedEntriesBeforeLoading()
        ' SettingsCache.Initialize (MainMdiForm's Load, after FrmLogin's lookups) drops the entries
        ' Lookup kept as their own text, keeps real translations, then loads from the database,
        ' which stops at AppHelper.AppPaths.
        Dim cache As New SettingsCache
        Dim table = CType(Member(cache, "oTraducciones"), Hashtable)
        table.Add("Nome", "Nome")
        table.Add("Casa", "Home")
        StopsAtAppHelper(cache, "Initialize")
        Assert.Equal({"Casa"}, table.Keys.Cast(Of String))
    End Sub
End Class
