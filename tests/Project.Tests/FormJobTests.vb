Imports System.Reflection
Imports System.Xml.Linq
Imports Dalsano
Imports Digital
Imports Digital.Controls
Imports Digital.Database
Imports Digital.Forms

''' <summary>
''' Jobs of Dalsano's forms and web services, on PostgreSQL (TEST_PG) and SOAP stand-ins on
''' 127.0.0.1. A form is shown as the program shows it where its Load runs here; where its Load
''' translates through AppHelper (which stops under Mono), the tests do what FrmBase does after
''' Load: list the controls, FormInit, LoadData, then call the handlers.
''' </summary>
Public Class FormJobTests
    ''' <summary>
    ''' Covers public and non-public instance members, so the tests can reach a form's private
    ''' controls and handlers by name.
    ''' </summary>
    Private Const Flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Starts at the runtime type and walks up through its base types, taking the first method
    ''' whose name and parameter count both match; parameter types are not compared. Exceptions from
    ''' the called method arrive wrapped in TargetInvocationException, and a name found on no level
    ''' raises MissingMethodException.
    ''' </summary>
    Friend Shared Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Dim t = target.GetType
        While t IsNot Nothing
            ' DeclaredOnly makes each level yield just its own methods, so a method declared on
            ' the form is found before a same-named one on FrmBase.
            Dim m = t.GetMethods(Flags Or BindingFlags.DeclaredOnly).FirstOrDefault(Function(x) x.Name = name AndAlso x.GetParameters.Length = args.Length)
            If m IsNot Nothing Then Return m.Invoke(target, args)
            t = t.BaseType
        End While
        Throw New MissingMethodException(name)
    End Function

    ''' <summary>
    ''' Tries a property first and then a field, both looked up on the runtime type with Flags. A
    ''' name matching neither fails on the Nothing returned by GetField.
    ''' </summary>
    Friend Shared Function Member(target As Object, name As String) As Object
        Dim p = target.GetType.GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(target)
        Return target.GetType.GetField(name, Flags).GetValue(target)
    End Function

    ''' <summary>
    ''' Does by hand what FrmBase does after Load: it fills the form's CtrlList from its controls,
    ''' then runs FormInit and LoadData, so the first record is loaded before any handler is called.
    ''' </summary>
    Private Shared Sub Browse(f As FrmBase)
        Utils.Utils.CreateControlsList(f, CType(Member(f, "CtrlList"), List(Of Control)))
        Run(f, "FormInit")
        Run(f, "LoadData")
    End Sub

    ' The web service clients take their Url from the application settings (My.MySettings).
    Private Shared Sub PointSetting(settingsType As String, key As String, url As String)
        ' The settings type is loaded by its assembly-qualified name, with throwOnError True so a
        ' wrong name fails here. Its shared instance is then read from the static Default
        ' property.
        Dim s = Type.GetType(settingsType, True).GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' Writes the URL through the String-keyed Item indexer of that shared instance, so web
        ' service clients created later in the test use it.
        s.GetType.GetProperty("Item", {GetType(String)}).SetValue(s, url, {key})
    End Sub

    <Fact>
    Public Sub UsersFormBrowsesMovesAndFindsOnPostgreSQL()
        ' K5 (CounterDetailForm, a generic FrmBase table form keyed by a NumberBox).
        Dim env = DatabaseTests.PgEnv()
        ' The form and the Utils calls that take no environment run on this shared environment.
        ApplicationData.DbEnv = env
        ' The rows are inserted out of key order (2, 1, 3). The first record shown is key 1, Luis,
        ' and the next is 2, Marta, so the assertions show the form browses in key order.
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS usuarios; CREATE TABLE usuarios (subclase integer primary key, descripcion varchar(30));" &
                                 "INSERT INTO usuarios VALUES (2, 'Marta'), (1, 'Luis'), (3, 'Pedro')")
        Dim f As New CounterDetailForm
        Browse(f)
        Dim key = CType(Member(f, "NumberBox1"), NumberBox)
        Dim text = CType(Member(f, "TextBoxEx1"), TextBoxEx)
        Assert.Equal("1", key.Value)
        Assert.Equal("Luis", text.Text)
        Assert.Equal(3, f.ResultSet.Rows)

        Run(f, "ButtonsClick", 8)       ' next record
        Assert.Equal("Marta", text.Text)

        Run(f, "ButtonsClick", 4)       ' find mode (F3) clears the controls
        Assert.Equal(String.Empty, text.Text)
        key.Text = "3"
        Dim ok = Member(f, "OkButton")
        ' The handler takes a sender, and the OK button passed as sender selects the search.
        Run(f, "Buttons_Click", ok, EventArgs.Empty)    ' OK runs the search
        Assert.Equal(1, f.ResultSet.Rows)
        Assert.Equal("Pedro", text.Text)
        ' After a search that finds a record, GetStatus reads 0.
        Assert.Equal(0, f.GetStatus)

        Run(f, "ButtonsClick", 4)
        key.Text = "9"
        ' Key 9 matches no row. MessagesOf collects the dialogs shown during the call, and exactly
        ' one is expected: ApplicationData.Messages(3).
        Assert.Equal({ApplicationData.Messages(3)}, Dialogs.MessagesOf(Sub() Run(f, "Buttons_Click", ok, EventArgs.Empty)))
        Assert.Equal(0, f.ResultSet.Rows)
        f.Dispose()
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub WarehouseFormIsShownBrowsesAndClosesOnExit()
        ' K13 (FieldEditForm, a plain FrmBase form): shown as the program shows it, its Load lists
        ' the controls and loads the first warehouse; Guide keeps the record, Exit closes it.
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        ' M2 is inserted before M1, yet Centrale (M1) is shown first, so records are taken in code
        ' order.
        Utils.Utils.ExecuteQuery("DROP TABLE IF EXISTS tbmagzn; CREATE TABLE tbmagzn (magzn_code varchar(5) primary key, magzn_descr varchar(30), magzn_reparto varchar(1), magzn_racks integer);" &
                                 "INSERT INTO tbmagzn VALUES ('M2', 'Nord', 'N', 4), ('M1', 'Centrale', 'S', 12)")
        Dim f As New FieldEditForm
        ' Show raises Load, which here lists the controls and loads the first record itself, so
        ' Browse is not needed.
        f.Show()
        Dim descr = CType(Member(f, "TextBoxEx1"), TextBoxEx)
        Assert.Equal("Centrale", descr.Text)
        Assert.Equal("12", CType(Member(f, "GetValueNumberBox"), NumberBox).Value)
        Run(f, "ButtonsClick", 8)
        Assert.Equal("Nord", descr.Text)
        ' Clicking Guide leaves the current record, Nord, in place.
        CType(Member(f, "GuideButton"), Button).PerformClick() : Assert.Equal("Nord", descr.Text)
        CType(Member(f, "ExitButton"), Button).PerformClick()
        ' Closing a form shown modelessly disposes it, so IsDisposed confirms that Exit closed the
        ' form.
        Assert.True(f.IsDisposed)
        env.CloseConnection()
    End Sub

    <Fact>
    Public Sub MovePointShiftsTheTownPointAndWritesItToTheStreet()
        ' J8 (MovePointForm): the point is read as WKB, moved by the step, written back as WKT.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture and the server type are global state, so they are saved here and restored in
        ' Finally for the tests that follow.
        Dim server = ApplicationData.ServerType
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        ApplicationData.ServerType = DataProviderType.PostgreSQL
        Dim env = DatabaseTests.PgEnv()
        ApplicationData.DbEnv = env
        Try
            ' A little-endian WKB Point: byte order 1, geometry type 1, then X 10.0 and Y 20.0 as
            ' doubles, 21 bytes in all.
            Dim wkb As New IO.MemoryStream
            ' Disposing the writer closes the MemoryStream, but ToArray still returns the written
            ' bytes from a closed MemoryStream.
            Using w As New IO.BinaryWriter(wkb)
                w.Write(CByte(1)) : w.Write(1UI) : w.Write(10.0) : w.Write(20.0)
            End Using
            ' No PostGIS here: the test keeps the geometry as WKB, so ST_AsBinary just returns it.
            Utils.Utils.ExecuteQuery("CREATE OR REPLACE FUNCTION st_asbinary(bytea) RETURNS bytea AS 'SELECT $1' LANGUAGE sql;" &
                                     "DROP TABLE IF EXISTS comuni; CREATE TABLE comuni (idstrada integer primary key, idcomune integer, id varchar(20), descrizione varchar(40), comuni bytea);" &
                                     "INSERT INTO comuni VALUES (5, 7, 'Roma', 'Via Appia', decode('" & BitConverter.ToString(wkb.ToArray).Replace("-", "") & "', 'hex'));" &
                                     "DROP TABLE IF EXISTS strade; CREATE TABLE strade (idstrada integer, idcomune integer, comuni text);" &
                                     "INSERT INTO strade VALUES (9, 7, NULL)")
            Dim f As New MovePointForm
            ' The form is browsed and its handlers run with the it-IT culture in effect.
            Browse(f)
            Assert.Equal("Roma", CType(Member(f, "Descr1"), Label).Text)
            Assert.True(CType(Member(f, "MoveGroup"), GroupBox).Enabled)

            Dim stepBox = CType(Member(f, "StepBox"), NumberBox)
            stepBox.Value = "2"
            ' With step 2, Up moves the point from (10, 20) to (10, 22), and the WKT is written to
            ' the strade row.
            Run(f, "_Move", Member(f, "UpButton"), EventArgs.Empty)
            Assert.Equal("POINT (10 22)", Utils.Utils.GetItem("SELECT comuni AS value FROM strade WHERE idstrada = 9 AND idcomune = 7"))
            Run(f, "_Move", Member(f, "LeftButton"), EventArgs.Empty)
            ' Left gives (8, 20), not (8, 22): each move starts from the point stored in comuni,
            ' not from the one last written to strade.
            Assert.Equal("POINT (8 20)", Utils.Utils.GetItem("SELECT comuni AS value FROM strade WHERE idstrada = 9"))
            ' The step typed as "2" still reads back as 2.0 after both moves.
            Assert.Equal(2.0, stepBox.Number)
            f.Dispose()
        Finally
            env.CloseConnection()
            ApplicationData.ServerType = server
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub CensusSheetIsSavedThenTheNoticeStopsAtAppHelper()
        ' M6 (Frm998): ExcelFile writes the header/field pairs through ExcelObject and the Excel
        ' stand-in; the confirmation text after it goes through AppHelper.Translate (G2).
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".xls")
        Dim f As New Frm998
        CType(Member(f, "FileBox"), TextBox).Text = file
        ' fSave writes the sheet before its confirmation text fails. Run's reflection call wraps
        ' the TypeInitializationException in a TargetInvocationException.
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Run(f, "fSave"))
        Assert.IsType(Of TypeInitializationException)(ex.InnerException)
        Dim lines = IO.File.ReadAllLines(file)
        ' The file has 19 lines. The first runs from REGIONE to PROVINCIA, and the last begins
        ' with the final field name.
        Assert.Equal(19, lines.Length)
        Assert.StartsWith("REGIONE", lines(0))
        Assert.EndsWith("PROVINCIA", lines(0))
        Assert.StartsWith("TOTALE_POSTI_SALME_INUMABILI_IN_ELEVAZIONE", lines(18))
        IO.File.Delete(file)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub UploaderSendsTheFileInNumberedChunks()
        ' M7 (FileUploader + Upload.UploadFile) against a SOAP Upload service on 127.0.0.1.
        Dim got As New List(Of Byte)
        Dim parts As New List(Of String)
        ' Each Transfer call records its file name and part number and appends the decoded Data
        ' bytes, so `got` rebuilds the file in arrival order.
        Using service As New SoapStandIn("upload/UploadFile.asmx",
            Function(c)
                Dim ns = c.Name.Namespace
                parts.Add(c.Name.LocalName & " " & c.Element(ns + "Filename").Value & " " & c.Element(ns + "NumPart").Value)
                got.AddRange(Convert.FromBase64String(c.Element(ns + "Data").Value))
                Return New XElement(ns + "TransferResponse")
            End Function)
            PointSetting("Dalsano.My.MySettings, Dalsano", "Dalsano_Upload_UploadFile", service.Url)
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".zip")
            ' An upper bound of 9999 gives 10,000 bytes, and seed 7 makes the content the same on
            ' every run.
            Dim data(9999) As Byte
            Call New Random(7).NextBytes(data)
            IO.File.WriteAllBytes(file, data)
            Dim up As New FileUploader
            Dim progress As New List(Of String)
            AddHandler up.Progress, Sub(p, max) progress.Add(p & "/" & max)

            ' An empty string from UploadFile means every part was accepted.
            Assert.Equal(String.Empty, up.UploadFile(file))
            Dim name = IO.Path.GetFileName(file)
            Assert.Equal({"Transfer " & name & " 1", "Transfer " & name & " 2", "Transfer " & name & " 3"}, parts.ToArray)
            Assert.Equal({"1/3", "2/3", "3/3"}, progress.ToArray)
            ' The parts, joined in the order they arrived, must equal the original bytes exactly.
            Assert.Equal(data, got.ToArray)
            IO.File.Delete(file)
        End Using
    End Sub

    <Fact>
    Public Sub WebModeSendsCommandsToTheDataService()
        ' P8, remote mode: DBase.Execute → DBaseZip → WebData.Data.ExecuteQueryZip. The service
        ' stand-in unzips the DataSet and runs the query on PostgreSQL.
        Dim pg = DatabaseTests.PgEnv()
        Dim store As New DBase
        store.Start(pg)
        store.Execute("DROP TABLE IF EXISTS t_web; CREATE TABLE t_web (id integer, name varchar(20))")
        Dim hosts As New List(Of String)
        Using service As New SoapStandIn("thepoint/data.asmx",
            Function(c)
                Dim ns = c.Name.Namespace
                ' Element b carries a base64 zipped DataSet, and the first row of its first table
                ' holds the host and the query string.
                Dim row = New DBaseZip().UnzipDataSet(Convert.FromBase64String(c.Element(ns + "b").Value)).Tables(0).Rows(0)
                hosts.Add(row("host"))
                store.Execute(row("querystring"))
                ' The reply reports "true" or "false" from the store's IsError, with its last
                ' error message in Msg.
                Return New XElement(ns + "ExecuteQueryZipResponse",
                                    New XElement(ns + "ExecuteQueryZipResult", If(store.IsError, "false", "true")),
                                    New XElement(ns + "Msg", store.LastErrorMsg))
            End Function)
            PointSetting("Digital.My.MySettings, Digital", "Digital_WebData_Data", service.Url)
            Dim web As New DBaseEnv(DataProviderType.PostgreSQL)
            web.StartConnection()
            ApplicationData.DbEnv = web
            Dim db As New DBase
            db.Start(web)
            db.Execute("INSERT INTO t_web VALUES (1, 'uno')")
            Assert.False(db.IsError, db.LastErrorMsg)
        End Using
        ' Exactly one request reached the service, and its host is this machine's name in lower
        ' case.
        Assert.Equal({Net.Dns.GetHostName.ToLower}, hosts.ToArray)
        ' The row is read back through pg directly, which shows that the insert reached
        ' PostgreSQL.
        Assert.Equal("uno", Utils.Utils.GetItem(pg, "SELECT name AS value FROM t_web WHERE id = 1"))
        pg.CloseConnection()
    End Sub
End Class
