''' <summary>
''' Holds the flags, the current file and the source and target databases of a database session,
''' plus four events typed by the nested delegates. Three events pass a single message string;
''' LogProgress passes a current count, a total count and a type string. The constructor only sets
''' the default text.
''' </summary>
Public NotInheritable Class DatabaseSession
    Private _logCallback As LogCallback
    Private _errorCallback As ErrorCallback
    Private _progressCallback As ProgressCallback
    Private _messageCallback As MessageCallback

    Public _isOpen As Boolean
    Public _isBusy As Boolean
    Public _isCancelled As Boolean
    Private _state As SessionState
    Private _currentFile As String
    Private _sourceDatabase As Digital.Database.DBase
    Private _targetDatabase As Digital.Database.DBase
    Private _logContent As String
    Private _lines As List(Of String)
    Private _defaultText As String

    Public Enum SessionState
        dat
        tim
        xnt
    End Enum

    Public Event ReadStream1 As LogCallback
    Public Event ReadStream2 As ErrorCallback
    Public Event LogProgressx As MessageCallback
    Public Event LogProgress As ProgressCallback

    Public Sub New()
        ' The only field given a value at construction; every other field keeps its type's
        ' default.
        Me._defaultText = StringTable.Resolve(-1070177391)
    End Sub

    Public Delegate Sub LogCallback(ByVal msg As String)
    Public Delegate Sub ErrorCallback(ByVal msg As String)
    Public Delegate Sub MessageCallback(ByVal msg As String)
    Public Delegate Sub ProgressCallback(ByVal Current As Integer, ByVal Total As Integer, ByVal otype As String)
End Class
