''' <summary>
''' Derives every local folder and the database location from the common application data folder,
''' then creates the folders and an in-memory table.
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
    Public _schemaName As String
    Public _retryCount As Integer
    Public _configTable As DataTable
    Public _useEncryption As Boolean
    Public _serverType As Dalsano.ServerTypeEnum
    Public _startupArg As String
    Public _lastCommand As String
    Private _dataSet As DataSet = New DataSet

    Public Sub New()
        ' Every other path is built on this folder, so it must be set before them.
        Me._appDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData).ToString & StringTable.Resolve(-1070176746)
        Me._dataFolder = Me._appDataFolder & StringTable.Resolve(-1070176707)
        Me._logFolder = Me._appDataFolder & StringTable.Resolve(-1070176724)
        Me._backupFolder = Me._appDataFolder & StringTable.Resolve(-1070176680)
        Me._tempFolder = Me._appDataFolder & StringTable.Resolve(-1070176684)
        Me._exportFolder = Me._appDataFolder & StringTable.Resolve(-1070176704)

        ' Default startup argument, replaced when the program gets a first command-line argument.
        Me._startupArg = Me._appDataFolder & StringTable.Resolve(-1070176642)

        Me._lastCommand = StringTable.Resolve(-1070176658)
        Me._serverType = Dalsano.ServerTypeEnum.SQLite
        Me._serverName = StringTable.Resolve(-1070176616)
        ' Default database path, used unless the redirect file below exists.
        Me._databasePath = Me._appDataFolder + StringTable.Resolve(-1070176632)
        ' The redirect file's first line becomes the database file under the app data folder, and
        ' its second line becomes _lastCommand. It is deleted after reading, so the redirect
        ' applies to one start only.
        If IO.File.Exists(Me._appDataFolder + StringTable.Resolve(-1070176581)) = True Then
            Using sw As IO.StreamReader = New IO.StreamReader(Me._appDataFolder + StringTable.Resolve(-1070176581))
                ' If the file is empty, ReadLine returns Nothing and VB joins it as an empty
                ' string, so only the prefix remains.
                Me._databasePath = Me._appDataFolder + StringTable.Resolve(-1070176594) + sw.ReadLine
                Me._lastCommand = sw.ReadLine
                sw.Close()
                sw.Dispose()
                ' The reader is already closed here, so the delete does not hit its open handle.
                IO.File.Delete(Me._appDataFolder + StringTable.Resolve(-1070176581))
            End Using
        End If
        ' Index 0 is the program path, so index 1 is the first user argument; later arguments are
        ' ignored.
        If System.Environment.GetCommandLineArgs().Length > 1 Then
            Me._startupArg = System.Environment.GetCommandLineArgs(1)
        End If


        ' CreateDirectory also creates missing parents, including the app data folder itself.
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
        Me._dataSet.Namespace = StringTable.Resolve(-1070176566)
        ' A table name must be unique within a DataSet, so this table can be added only once.
        Me._dataSet.Tables.Add(tmp)
    End Sub

    Public Delegate Sub StatusCallback(ByVal message As String)

End Class
