Imports Digital.Controls
Imports Digital.Database

''' <summary>
''' Services of the connection-profile form Frm005: the running application's folders and its
''' table of connection profiles (GetApplication), messages, and a connection test.
''' LoadString and Translate are a hidden-string table: the strings are not known, both return "".
''' </summary>
Friend NotInheritable Class ApplicationEngine

    Private Shared _Application As ApplicationProfiles

    Public Shared Function LoadString(ByVal Key As String, ByVal DefaultValue As String) As String
        Return String.Empty
    End Function

    Public Shared Function Translate(ByVal Text As String) As String
        Return String.Empty
    End Function

    Public Shared Function GetApplication() As ApplicationProfiles
        If _Application Is Nothing Then _Application = New ApplicationProfiles
        Return _Application
    End Function

    ''' <summary>
    ''' Shows a message box; Args replace the numbered placeholders of Message.
    ''' </summary>
    Public Shared Function MsgAlert(ByVal Message As String, ByVal Style As MsgBoxStyle, ByVal Title As String, ByVal ParamArray Args() As String) As MsgBoxResult
        Return AppHelper.ShowFormattedMessage(Message, Style, Title, Args)
    End Function

    ''' <summary>
    ''' Opens a connection of the type in ServerType.Data (a ServerTypeEnum number) to Server and
    ''' Database with the stored user and password (SQLite: Database is the file, which must
    ''' exist), tells the user the result and closes the connection again.
    ''' </summary>
    Public Shared Function TestConnection(ByVal Server As String, ByVal Database As String, ByVal ServerType As ItemObject) As Boolean
        Dim Env As DBaseEnv = Nothing
        Dim Connected As Boolean

        If ServerType Is Nothing Then Return False
        Select Case CInt(ServerType.Data)
            Case ServerTypeEnum.PostgreSQL_8, ServerTypeEnum.PostgreSQL_9
                Env = New DBaseEnv(DataProviderType.PostgreSQL)
                Connected = Env.StartConnection(Server, Database, AppHelper.Settings.POSTGRES_USER, AppHelper.Settings.POSTGRES_PASSWORD, String.Empty)
            Case ServerTypeEnum.SQLite
                Env = New DBaseEnv(DataProviderType.SQLite)
                Connected = Env.StartConnection("data source=" & Database & ";FailIfMissing=true")
            Case ServerTypeEnum.MS_SQL
                Env = New DBaseEnv(DataProviderType.MsSQL)
                Connected = Env.StartConnection(Server, Database, AppHelper.Settings.POSTGRES_USER, AppHelper.Settings.POSTGRES_PASSWORD, String.Empty)
            Case Else
                Return False
        End Select

        If Connected Then
            MsgAlert("Connection succeeded.", MsgBoxStyle.Information, "Settings")
            Env.CloseConnection()
        Else
            MsgAlert("Connection failed. " & Env.ErrorMsg, MsgBoxStyle.Exclamation, "Settings")
        End If
        Return Connected
    End Function

    ''' <summary>
    ''' The folders of the running application (from AppHelper.Settings) and the connection
    ''' profiles, one row per profile, kept in ConfigDatabases.xml in the application data folder.
    ''' </summary>
    Friend NotInheritable Class ApplicationProfiles

        Private _ConfigDatabases As DataTable

        Public ReadOnly Property DefaultPath() As String
            Get
                Return AppHelper.Settings.Template
            End Get
        End Property

        Public ReadOnly Property PhotoPath() As String
            Get
                Return AppHelper.Settings.Photo
            End Get
        End Property

        Public ReadOnly Property DocsPath() As String
            Get
                Return AppHelper.Settings.Docs
            End Get
        End Property

        Public ReadOnly Property DataPath() As String
            Get
                Return AppHelper.Settings.BackupDir
            End Get
        End Property

        Public ReadOnly Property ApplicationPath() As String
            Get
                Return AppHelper.Settings.ApplicationPath
            End Get
        End Property

        ''' <summary>
        ''' The folder of the translation texts (SettingsCache reads them from there).
        ''' </summary>
        Public ReadOnly Property TextDbPath() As String
            Get
                Return AppHelper.Settings.Templates
            End Get
        End Property

        Private ReadOnly Property ConfigFile() As String
            Get
                Return IO.Path.Combine(AppHelper.Settings._appDataFolder, "ConfigDatabases.xml")
            End Get
        End Property

        Public Function GetConfigDatabases() As DataTable
            If _ConfigDatabases Is Nothing Then
                _ConfigDatabases = New DataTable("ConfigDatabases")
                For Each Name As String In New String() {"PROFIL", "IP8", "SERVER", "DBASE", "TEMPLATES", "SLIKE", "DOCS", "PATH", "BACKUP", "TEXTDB", "TEXTBOX"}
                    _ConfigDatabases.Columns.Add(Name, GetType(String))
                Next
                If IO.File.Exists(ConfigFile) Then _ConfigDatabases.ReadXml(ConfigFile)
                _ConfigDatabases.AcceptChanges()
            End If
            Return _ConfigDatabases
        End Function

        Public Sub SaveConfigDatabases()
            GetConfigDatabases.AcceptChanges()
            GetConfigDatabases.WriteXml(ConfigFile, XmlWriteMode.WriteSchema)
        End Sub

    End Class

End Class
