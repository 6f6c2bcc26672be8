''' <summary>
''' Keeps the program's configuration and session values, and builds a folder tree under the common
''' application-data folder, creating any folders that are missing. A redirect file that is read
''' once in the constructor can point the database path elsewhere; it is deleted after reading.
''' _dataSet holds two tables: the database list as table 0 and a "Settings" name/value table.
''' LoadSettings and SaveSettings move the fields to and from settings.xml through that DataSet, and
''' Init, dj, dl and fbi call them. fbi chooses the data provider and opens SQLite at once, while
''' the login overload of dj opens the other servers; both go through Connect, which replaces the
''' shared DbEnv only when it succeeds.
''' </summary>
Public NotInheritable Class DataStore
    Private _statusCallback As StatusCallback
    Private _statusText As String
    Public _serverName As String
    Public _databasePath As String
    Public _serverAddress As String
    Public _userName As String
    Public _portNumber As Integer
    Public _password As String
    Public _databaseName As String
    Public _timeoutSeconds As Int32
    Public _dataFolder As String
    Public _logFolder As String
    Public _backupFolder As String
    Public _tempFolder As String
    Public _exportFolder As String
    Public _appDataFolder As String
    ''' <summary>
    ''' Holds the licence key: LoadSettings reads it from the "License" setting, SaveSettings writes
    ''' it back, and dj passes it to CheckLicense.
    ''' </summary>
    Public _schemaName As String
    Public _retryCount As Integer
    Public _configTable As DataTable
    Public _useEncryption As Boolean
    Public _serverType As Dalsano.ServerTypeEnum
    ''' <summary>
    ''' Starts as a path under the app-data folder; the constructor replaces it with the first
    ''' command-line argument when there is one.
    ''' </summary>
    Public _startupArg As String
    ''' <summary>
    ''' Read back through Idioma and CurrentProgram; the second line of the redirect file replaces
    ''' the default.
    ''' </summary>
    Public _lastCommand As String
    ''' <summary>
    ''' Table 0 is the database list added by the constructor, and SettingsTable adds "Settings"
    ''' after it, so that order stays fixed. The whole set is written to and read from settings.xml.
    ''' </summary>
    Private _dataSet As DataSet = New DataSet

    Public Sub New()
        ' Every other folder and default path is this value plus a suffix, so it must be set
        ' first.
        Me._appDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData).ToString & StringTable.Resolve(-1070176746)
        Me._dataFolder = Me._appDataFolder & StringTable.Resolve(-1070176707)
        Me._logFolder = Me._appDataFolder & StringTable.Resolve(-1070176724)
        Me._backupFolder = Me._appDataFolder & StringTable.Resolve(-1070176680)
        Me._tempFolder = Me._appDataFolder & StringTable.Resolve(-1070176684)
        Me._exportFolder = Me._appDataFolder & StringTable.Resolve(-1070176704)

        Me._startupArg = Me._appDataFolder & StringTable.Resolve(-1070176642)

        Me._lastCommand = StringTable.Resolve(-1070176658)
        Me._serverType = Dalsano.ServerTypeEnum.SQLite
        Me._serverName = StringTable.Resolve(-1070176616)
        ' Default SQLite file. LoadSettings rebuilds this same expression to tell whether the
        ' redirect file changed the path.
        Me._databasePath = Me._appDataFolder + StringTable.Resolve(-1070176632)
        ' Redirect file: its first line is appended under the app-data folder as the database
        ' file, and its second line replaces _lastCommand. If the file has only one line, ReadLine
        ' returns Nothing for the second one.
        If IO.File.Exists(Me._appDataFolder + StringTable.Resolve(-1070176581)) = True Then
            Using sw As IO.StreamReader = New IO.StreamReader(Me._appDataFolder + StringTable.Resolve(-1070176581))
                Me._databasePath = Me._appDataFolder + StringTable.Resolve(-1070176594) + sw.ReadLine
                Me._lastCommand = sw.ReadLine
                sw.Close()
                sw.Dispose()
                ' Deleting the file after reading makes the redirect apply to this start only; the
                ' next start uses the default path unless the file is written again.
                IO.File.Delete(Me._appDataFolder + StringTable.Resolve(-1070176581))
            End Using
        End If
        ' Index 0 of GetCommandLineArgs is the executable itself, so index 1 is the first real
        ' argument.
        If System.Environment.GetCommandLineArgs().Length > 1 Then
            Me._startupArg = System.Environment.GetCommandLineArgs(1)
        End If


        ' CreateDirectory also creates missing parent folders, so the first call here also creates
        ' the app-data subfolder that settings.xml is later written into.
        If IO.Directory.Exists(Me._dataFolder) = False Then
            IO.Directory.CreateDirectory(Me._dataFolder)
        End If
        If IO.Directory.Exists(Me._logFolder) = False Then
            IO.Directory.CreateDirectory(Me._logFolder)
        End If
        If IO.Directory.Exists(Me._backupFolder) = False Then
            IO.Directory.CreateDirectory(Me._backupFolder)
        End If
        If IO.Directory.Exists(Me._tempFolder) = False Then
            IO.Directory.CreateDirectory(Me._tempFolder)
        End If
        If IO.Directory.Exists(Me._exportFolder) = False Then
            IO.Directory.CreateDirectory(Me._exportFolder)
        End If

        Dim tmp As DataTable

        ' The table becomes _dataSet.Tables(0), which lista_database and DB_n read. It starts with
        ' columns but no rows, so DB_n is 0 until rows arrive, for instance through ReadXml in
        ' LoadSettings.
        tmp = New DataTable
        tmp = New DataTable
        tmp.TableName = StringTable.Resolve(-1070177048)
        tmp.Columns.Add(StringTable.Resolve(-1070177050), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176399), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176506), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176461), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176478), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176432), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176437), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176442), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176743), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176404), Type.GetType(StringTable.Resolve(-1070176602)))
        tmp.Columns.Add(StringTable.Resolve(-1070176358), Type.GetType(StringTable.Resolve(-1070176602)))
        ' Set before any XML is written, so every settings file written by SaveSettings carries
        ' this namespace.
        Me._dataSet.Namespace = StringTable.Resolve(-1070176566)
        Me._dataSet.Tables.Add(tmp)
    End Sub

#Region "Session values"

    ' Values the forms keep for the session; nothing in the program stores them between starts.
    Public SessionId As Integer
    Public LayoutInfo As DataTable
    Public ApplicationCode As String = String.Empty
    Public CurrentUser As String = String.Empty
    Public CurrentUserId As String = String.Empty
    Public CurrentId As String = String.Empty
    Public CurrentIdProject As Integer
    Public CurrentIdClient As Integer
    Public CurrentProjectString As String = String.Empty
    Public UserId As Integer
    Public CompanyCode As String = String.Empty
    Public CompanyId As String = String.Empty
    Public ComputoDb As String = String.Empty
    Public Number As String = String.Empty
    Public IdUtility As String = String.Empty
    Public cp As String = String.Empty
    Public cr As String = String.Empty
    Public nao As String = String.Empty
    Public q_Like_String As String = String.Empty
    ' Where-clauses of the record editor and of the map events; until a search sets them they
    ' keep every row.
    Public SearchFilter As String = "1=1"
    Public RecordFilter As String = "1=1"
    Public Administrator As Boolean
    Public DbgDB As Boolean
    ' Set by the login form when it offers the choice of database.
    Public usa_DB As Boolean

    ''' <summary>
    ''' These three fields stay Nothing until LoadSettings or a setter gives them a value. While a
    ''' field is Nothing, its getter (Template, Photo or Docs) falls back to _dataFolder.
    ''' </summary>
    Private _templateFolder As String
    Private _photoFolder As String
    Private _docsFolder As String
    ''' <summary>
    ''' Lets LoadSettings recognise its first call, which is the only call where a changed
    ''' _databasePath counts as a redirect.
    ''' </summary>
    Private _settingsLoaded As Boolean

#End Region

#Region "Names of the fields"

    ''' <summary>
    ''' The only settable accessor for the server type; DBserverType, SERVER_TYPE, DbType and
    ''' SelectedDalsanoType all read the same field.
    ''' </summary>
    Public Property ServerType() As Dalsano.ServerTypeEnum
        Get
            Return Me._serverType
        End Get
        Set(ByVal value As Dalsano.ServerTypeEnum)
            Me._serverType = value
        End Set
    End Property

    Public ReadOnly Property DBserverType() As Dalsano.ServerTypeEnum
        Get
            Return Me._serverType
        End Get
    End Property

    Public ReadOnly Property SERVER_TYPE() As Dalsano.ServerTypeEnum
        Get
            Return Me._serverType
        End Get
    End Property

    Public ReadOnly Property DbType() As Dalsano.ServerTypeEnum
        Get
            Return Me._serverType
        End Get
    End Property

    Public ReadOnly Property SelectedDalsanoType() As Dalsano.ServerTypeEnum
        Get
            Return Me._serverType
        End Get
    End Property

    Public Property Server() As String
        Get
            Return Me._serverName
        End Get
        Set(ByVal value As String)
            Me._serverName = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the configured server name unchanged; no address lookup is done.
    ''' </summary>
    Public ReadOnly Property ServerIpAddress() As String
        Get
            Return Me._serverName
        End Get
    End Property

    ''' <summary>
    ''' The database file for SQLite, the database name on the other servers.
    ''' </summary>
    Public Property Database() As String
        Get
            If Me._serverType = Dalsano.ServerTypeEnum.SQLite Then Return Me._databasePath
            Return Me._databaseName
        End Get
        Set(ByVal value As String)
            If Me._serverType = Dalsano.ServerTypeEnum.SQLite Then
                Me._databasePath = value
            Else
                Me._databaseName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Goes through Database, so with SQLite it returns the file path rather than _databaseName.
    ''' </summary>
    Public ReadOnly Property DatabaseName() As String
        Get
            Return Me.Database
        End Get
    End Property

    ''' <summary>
    ''' 0 until LoadSettings runs; LoadSettings uses 5432 when no port is stored and the field is
    ''' not positive.
    ''' </summary>
    Public ReadOnly Property PORT() As Integer
        Get
            Return Me._portNumber
        End Get
    End Property

    Public ReadOnly Property POSTGRES_USER() As String
        Get
            Return Me._userName
        End Get
    End Property

    Public ReadOnly Property POSTGRES_PASSWORD() As String
        Get
            Return Me._password
        End Get
    End Property

    ''' <summary>
    ''' DataFolder, StartupPath, PathFile and DrawingDirectory all return the same _dataFolder.
    ''' </summary>
    Public ReadOnly Property DataFolder() As String
        Get
            Return Me._dataFolder
        End Get
    End Property

    Public ReadOnly Property StartupPath() As String
        Get
            Return Me._dataFolder
        End Get
    End Property

    Public ReadOnly Property PathFile() As String
        Get
            Return Me._dataFolder
        End Get
    End Property

    Public ReadOnly Property DrawingDirectory() As String
        Get
            Return Me._dataFolder
        End Get
    End Property

    Public Property BackupDir() As String
        Get
            Return Me._backupFolder
        End Get
        Set(ByVal value As String)
            Me._backupFolder = value
        End Set
    End Property

    ''' <summary>
    ''' Dir, POSTGRES_FOLDER and HelpFolder all return the same temp folder.
    ''' </summary>
    Public ReadOnly Property Dir() As String
        Get
            Return Me._tempFolder
        End Get
    End Property

    Public ReadOnly Property POSTGRES_FOLDER() As String
        Get
            Return Me._tempFolder
        End Get
    End Property

    ' AppHelper.ShowHelp reads the help pages from the temp folder.
    Public ReadOnly Property HelpFolder() As String
        Get
            Return Me._tempFolder
        End Get
    End Property

    Public ReadOnly Property ConfigurationFolder() As String
        Get
            Return Me._appDataFolder
        End Get
    End Property

    ''' <summary>
    ''' Same folder as ConfigurationFolder but with a trailing separator.
    ''' </summary>
    Public ReadOnly Property settingsDIR() As String
        Get
            Return Me._appDataFolder & IO.Path.DirectorySeparatorChar
        End Get
    End Property

    Public Property Template() As String
        Get
            ' If falls back only on Nothing: an empty string set through the setter is returned as
            ' it is, not replaced by _dataFolder.
            Return If(Me._templateFolder, Me._dataFolder)
        End Get
        Set(ByVal value As String)
            Me._templateFolder = value
        End Set
    End Property

    ''' <summary>
    ''' Templates, TemplatesFolder, FBPath and cv are all plain aliases of Template.
    ''' </summary>
    Public ReadOnly Property Templates() As String
        Get
            Return Me.Template
        End Get
    End Property

    Public ReadOnly Property TemplatesFolder() As String
        Get
            Return Me.Template
        End Get
    End Property

    Public ReadOnly Property FBPath() As String
        Get
            Return Me.Template
        End Get
    End Property

    Public ReadOnly Property cv() As String
        Get
            Return Me.Template
        End Get
    End Property

    Public Property Photo() As String
        Get
            Return If(Me._photoFolder, Me._dataFolder)
        End Get
        Set(ByVal value As String)
            Me._photoFolder = value
        End Set
    End Property

    ''' <summary>
    ''' PhotoFolder and PhotosFolder alias Photo; DocsFolder, DocsPath and Doc below alias Docs.
    ''' </summary>
    Public ReadOnly Property PhotoFolder() As String
        Get
            Return Me.Photo
        End Get
    End Property

    Public ReadOnly Property PhotosFolder() As String
        Get
            Return Me.Photo
        End Get
    End Property

    Public Property Docs() As String
        Get
            Return If(Me._docsFolder, Me._dataFolder)
        End Get
        Set(ByVal value As String)
            Me._docsFolder = value
        End Set
    End Property

    Public ReadOnly Property DocsFolder() As String
        Get
            Return Me.Docs
        End Get
    End Property

    Public ReadOnly Property DocsPath() As String
        Get
            Return Me.Docs
        End Get
    End Property

    Public ReadOnly Property Doc() As String
        Get
            Return Me.Docs
        End Get
    End Property

    ' Ends with a separator: callers append a file name directly.
    Public ReadOnly Property ApplicationPath() As String
        Get
            Return Application.StartupPath & IO.Path.DirectorySeparatorChar
        End Get
    End Property

    Public ReadOnly Property MainPath() As String
        Get
            ' Unlike ApplicationPath, this has no trailing separator.
            Return Application.StartupPath
        End Get
    End Property

    ' Both are compared with the same value _lastCommand starts with.
    Public ReadOnly Property Idioma() As String
        Get
            Return Me._lastCommand
        End Get
    End Property

    Public ReadOnly Property CurrentProgram() As String
        Get
            Return Me._lastCommand
        End Get
    End Property

    ' The databases the login form offers; the first column holds their names.
    Public ReadOnly Property lista_database() As DataTable
        Get
            ' Stays table 0 even after LoadSettings, because DataSet.Clear removes rows but keeps
            ' the tables and their order.
            Return Me._dataSet.Tables(0)
        End Get
    End Property

    Public ReadOnly Property DB_n() As Integer
        Get
            ' The row count, which is 0 while the list is empty; fbj raises that to 1.
            Return Me.lista_database.Rows.Count
        End Get
    End Property

#End Region

#Region "Stored settings, licence and connection"

    Private ReadOnly Property SettingsFile() As String
        Get
            ' The file sits directly in the app-data folder, not in one of its subfolders.
            Return IO.Path.Combine(Me._appDataFolder, "settings.xml")
        End Get
    End Property

    ' Name/value table kept in the settings file beside the list of databases.
    Private Function SettingsTable() As DataTable
        ' Created on demand with Name as the primary key, which Rows.Find in ReadSetting and
        ' WriteSetting needs. Every read and write calls this method again.
        If Not Me._dataSet.Tables.Contains("Settings") Then
            Dim t As New DataTable("Settings")
            t.Columns.Add("Name", GetType(String))
            t.Columns.Add("Value", GetType(String))
            t.PrimaryKey = New DataColumn() {t.Columns("Name")}
            Me._dataSet.Tables.Add(t)
        End If
        Return Me._dataSet.Tables("Settings")
    End Function

    Private Function ReadSetting(ByVal name As String, ByVal defaultValue As String) As String
        Dim row As DataRow = SettingsTable.Rows.Find(name)
        ' A missing row and a DBNull value both give defaultValue, so a setting that was never
        ' stored leaves the in-memory field unchanged.
        If row Is Nothing OrElse IsDBNull(row("Value")) Then Return defaultValue
        Return CStr(row("Value"))
    End Function

    Private Sub WriteSetting(ByVal name As String, ByVal value As String)
        Dim row As DataRow = SettingsTable.Rows.Find(name)
        If row Is Nothing Then
            ' Rows.Add fills Name and Value in column order. A Nothing value is stored as DBNull,
            ' which ReadSetting treats as absent.
            SettingsTable.Rows.Add(name, value)
        Else
            row("Value") = value
        End If
    End Sub

    ''' <summary>
    ''' Reads the settings file; a value not stored keeps the one in memory. A database file picked
    ''' by the redirect file at this start is kept.
    ''' </summary>
    Private Sub LoadSettings()
        ' Must be computed before the file is read. It is true only on the first call, and only if
        ' the constructor's redirect changed the path; later calls take the stored DatabasePath
        ' again.
        Dim redirected As Boolean = Not _settingsLoaded AndAlso Me._databasePath <> Me._appDataFolder + StringTable.Resolve(-1070176632)
        ' Makes sure the Settings table exists before ReadXml: with IgnoreSchema, rows for tables
        ' the DataSet does not already have are dropped.
        SettingsTable()
        If IO.File.Exists(SettingsFile) Then
            ' Clear empties every table, including the database list, so the file's rows replace
            ' the in-memory rows instead of being added to them.
            Me._dataSet.Clear()
            Me._dataSet.ReadXml(SettingsFile, XmlReadMode.IgnoreSchema)
        End If
        ' Stored as the enum's integer; CInt throws if the stored text is not numeric.
        Me._serverType = CType(CInt(ReadSetting("ServerType", CStr(CInt(Me._serverType)))), Dalsano.ServerTypeEnum)
        Me._serverName = ReadSetting("Server", Me._serverName)
        Me._databaseName = ReadSetting("Database", Me._databaseName)
        If Not redirected Then Me._databasePath = ReadSetting("DatabasePath", Me._databasePath)
        ' Example: with no Port stored and _portNumber 0, the default becomes "5432" and gives
        ' 5432; a stored "1433" takes precedence.
        Me._portNumber = CInt(ReadSetting("Port", CStr(IIf(Me._portNumber > 0, Me._portNumber, 5432))))
        Me._templateFolder = ReadSetting("Template", Me._templateFolder)
        Me._photoFolder = ReadSetting("Photo", Me._photoFolder)
        Me._docsFolder = ReadSetting("Docs", Me._docsFolder)
        Me._backupFolder = ReadSetting("Backup", Me._backupFolder)
        Me._schemaName = ReadSetting("License", Me._schemaName)
        _settingsLoaded = True
    End Sub

    Private Sub SaveSettings()
        ' Every field is written on every save; fields that are Nothing become DBNull and read
        ' back as "not stored".
        WriteSetting("ServerType", CStr(CInt(Me._serverType)))
        WriteSetting("Server", Me._serverName)
        WriteSetting("Database", Me._databaseName)
        WriteSetting("DatabasePath", Me._databasePath)
        WriteSetting("Port", CStr(Me._portNumber))
        WriteSetting("Template", Me._templateFolder)
        WriteSetting("Photo", Me._photoFolder)
        WriteSetting("Docs", Me._docsFolder)
        WriteSetting("Backup", Me._backupFolder)
        WriteSetting("License", Me._schemaName)
        ' WriteXml replaces the whole file with every table, so the database list is saved along
        ' with the settings.
        Me._dataSet.WriteXml(SettingsFile)
    End Sub

    ''' <summary>
    ''' Stores the settings changed by the configuration form and reads them back.
    ''' </summary>
    Public Sub Init()
        ' Saving must come first; loading first would overwrite the values the form just set with
        ' the old stored ones.
        SaveSettings()
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Licence check: the stored key must pass Digital.Security.License.CheckLicense.
    ''' </summary>
    Public Function dj() As Boolean
        ' Reads the file first, so the key checked is the stored one; a missing key is passed on
        ' as an empty string.
        LoadSettings()
        Return New Digital.Security.License().CheckLicense(If(Me._schemaName, String.Empty))
    End Function

    ''' <summary>
    ''' Stores the licence key, which the caller has put in _schemaName.
    ''' </summary>
    Public Sub dl()
        ' Only saves and does not reload, so the in-memory fields stay exactly as the caller left
        ' them.
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Reads the stored settings, sets the provider of the configured server type and a new
    ''' Digital.ApplicationData.DbEnv. A database file needs no login, so SQLite is opened here;
    ''' the servers are opened by the login (dj).
    ''' </summary>
    Public Sub fbi()
        ' The provider must be set before DbEnv is created and before Connect runs, because both
        ' build their environment from DataProvider.
        LoadSettings()
        Select Case Me._serverType
            Case Dalsano.ServerTypeEnum.SQLite
                Digital.ApplicationData.DataProvider = Digital.Database.DataProviderType.SQLite
            Case Dalsano.ServerTypeEnum.MS_SQL
                Digital.ApplicationData.DataProvider = Digital.Database.DataProviderType.SQLClient
            ' Any server type other than SQLite or MS_SQL is handled as PostgreSQL.
            Case Else
                Digital.ApplicationData.DataProvider = Digital.Database.DataProviderType.PostgreSQL
        End Select
        Digital.ApplicationData.Server = Me._serverName
        ' Goes through Database, so with SQLite this is the file path.
        Digital.ApplicationData.Database = Me.Database
        Digital.ApplicationData.DbEnv = New Digital.Database.DBaseEnv(Digital.ApplicationData.DataProvider)
        If Me._serverType = Dalsano.ServerTypeEnum.SQLite Then
            ' Uses whatever credentials are already in the fields; the SQLite connection string
            ' built by Connect does not include them.
            Connect(Me._userName, Me._password)
        End If
    End Sub

    ''' <summary>
    ''' 1 when there is only the configured database, else the number of databases to choose from.
    ''' </summary>
    Public Function fbj() As Integer
        ' Example: an empty list gives 1, and a list of 3 databases gives 3.
        Return Math.Max(1, Me.DB_n)
    End Function

    ''' <summary>
    ''' Login: opens the configured database with these credentials and makes it the connection of
    ''' the program.
    ''' </summary>
    Public Function dj(ByVal user As String, ByVal password As String) As Boolean
        ' The fields and ApplicationData change only after a successful Connect, so a failed login
        ' leaves the previous credentials in place.
        If Not Connect(user, password) Then Return False
        Me._userName = user
        Me._password = password
        Me.CurrentUser = user
        Digital.ApplicationData.User = user
        Digital.ApplicationData.Password = password
        Return True
    End Function

    Public Function Possosinronizzare(ByVal user As String, ByVal password As String) As Boolean
        ' Same result and side effects as the login overload of dj.
        Return dj(user, password)
    End Function

    ''' <summary>
    ''' Selects one of the databases of lista_database by name, before the login.
    ''' </summary>
    Public Sub scegliDB(ByVal name As String)
        ' Always sets _databaseName. For SQLite, the path also becomes that name inside the
        ' app-data folder, and Database returns that path.
        Me._databaseName = name
        If Me._serverType = Dalsano.ServerTypeEnum.SQLite Then
            Me._databasePath = IO.Path.Combine(Me._appDataFolder, name)
        End If
        ' Keeps ApplicationData.Database in step with the choice; no connection is opened here.
        Digital.ApplicationData.Database = Me.Database
    End Sub

    Private Function Connect(ByVal user As String, ByVal password As String) As Boolean
        ' Builds a new environment on every call and assigns it to the shared DbEnv only if the
        ' connection opens, so a failed attempt leaves the existing connection in use.
        Dim env As New Digital.Database.DBaseEnv(Digital.ApplicationData.DataProvider)
        Dim ok As Boolean
        Select Case Me._serverType
            Case Dalsano.ServerTypeEnum.SQLite
                ' The SQLite connection string uses only the file path; user and password are not
                ' used.
                ok = env.StartConnection("Data Source=" & Me._databasePath & ";Version=3;")
            Case Dalsano.ServerTypeEnum.MS_SQL
                ok = env.StartConnection(Me._serverName, Me._databaseName, user, password)
            Case Else
                ' Example: server "db", port 5432, database "main", user "u", password "p" give
                ' "SERVER=db;PORT=5432;DATABASE=main;USER ID=u;PASSWORD=p;".
                ok = env.StartConnection("SERVER=" & Me._serverName & ";PORT=" & Me._portNumber & ";DATABASE=" & Me._databaseName & _
                                         ";USER ID=" & user & ";PASSWORD=" & password & ";")
        End Select
        If ok Then Digital.ApplicationData.DbEnv = env
        Return ok
    End Function

#End Region

    Public Delegate Sub StatusCallback(ByVal message As String)

End Class
