' Holds one database session for the application: the chosen provider, one open connection, a
' table of text replacements, an optional web proxy and the last error text. A caller sets the
' provider through the constructor and can set Unicode and ShowErrorMsg. It then opens the
' connection through one of the StartConnection overloads. Failures go through ShowError, which
' stores the formatted text for ErrorMsg and can also show a message box. GetConnection and
' GetReplacer hand out the session's connection and replacement table, and CloseConnection
' releases both.
Imports Npgsql
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Text
Imports System.Diagnostics
Imports System.Data.Sql
Imports System.Net
Imports System.Data.SQLite

Namespace Database
Public Class DBaseEnv

    ''' <summary>
    ''' Read only when building a PostgreSQL connection string, so it must be set before
    ''' StartConnection to have any effect.
    ''' </summary>
    Dim IsUnicode As Boolean
    ''' <summary>
    ''' Starts as Debugger.IsAttached, so message boxes appear only under a debugger unless
    ''' ShowErrorMsg changes it.
    ''' </summary>
    Dim ShowErrMsg As Boolean
    Dim ErrMsg As String
    Dim DataProvider As DataProviderType
    ''' <summary>
    ''' Set by StartConnection; Nothing before a connection is started and after CloseConnection.
    ''' </summary>
    Dim cn As ConnectionEx
    Dim Web As Boolean
    Dim ProxyData As WebProxy
    ''' <summary>
    ''' Maps input text to output text; keys must be unique, because Hashtable.Add throws on a
    ''' duplicate key.
    ''' </summary>
    Dim rp As New Hashtable

    Sub New()
        ' Takes the provider from the application-wide setting; the other constructor takes it as
        ' an argument instead.
        DataProvider = ApplicationData.DataProvider
        ShowErrMsg = Debugger.IsAttached
    End Sub

    Sub New(ByVal o As DataProviderType)
        DataProvider = o
        ShowErrMsg = Debugger.IsAttached
    End Sub

    Public Sub AddReplacer(ByVal ValueIn As String, ByVal ValueOut As String)
        rp.Add(ValueIn, ValueOut)
    End Sub

    ''' <summary>
    ''' Releases the connection and the replacement table together, so both live for one connection;
    ''' StartConnection must have set cn before this is called.
    ''' </summary>
    Public Sub CloseConnection()
        cn.Close()
        cn = Nothing
        rp.Clear()
        rp = Nothing
    End Sub

    ReadOnly Property DataProviderType() As DataProviderType
        Get
            Return DataProvider
        End Get
    End Property

    ReadOnly Property ErrorMsg() As String
        Get
            Return ErrMsg
        End Get
    End Property

    ''' <summary>
    ''' Returns through the ByRef argument whatever the field holds, which is Nothing before
    ''' StartConnection and after CloseConnection.
    ''' </summary>
    Public Sub GetConnection(ByRef Value As ConnectionEx)
        Value = cn
    End Sub

    Public Sub GetReplacer(ByRef Value As Hashtable)
        ' The caller gets the same Hashtable instance, so entries added through it are seen here;
        ' it is Nothing after CloseConnection.
        Value = rp
    End Sub

    ReadOnly Property Proxy() As WebProxy
        Get
            Return ProxyData
        End Get
    End Property

    Public Sub ShowError(ByVal ex As Exception)
        Dim i As Integer
        Dim ret As String = String.Empty
        Dim dbEx As DbExceptionEx
        Dim ex2 As InvalidOperationException
        ' Exceptions other than InvalidOperationException are wrapped in DbExceptionEx to read the
        ' provider's error list, so they must be of the configured provider's exception type.
        If Not TypeOf ex Is InvalidOperationException Then
            dbEx = New DbExceptionEx(DataProvider, ex)
            For i = 0 To dbEx.Errors.Count - 1
                ' With two errors the text is a newline, 1, the four fields, a separating newline,
                ' then a newline, 2 and its four fields; a single error gets no number and no
                ' trailing newline.
                If dbEx.Errors.Count > 1 Then
                    ret += vbNewLine + (i + 1).ToString + vbNewLine
                End If
                ret += "    Msg: " + dbEx.Errors(i).Message + vbNewLine
                ret += "    Code: " + dbEx.Errors(i).NativeError + vbNewLine
                ret += "    Source: " + dbEx.Errors(i).Source + vbNewLine
                ret += "    SqlState: " + dbEx.Errors(i).SQLState
                If i < dbEx.Errors.Count - 1 Then
                    ret += vbNewLine
                End If
            Next
        Else
            ' Connection-state problems carry no provider error list, so only the message and
            ' source are shown.
            ex2 = CType(ex, InvalidOperationException)
            ret = "    Msg: " + ex2.Message + vbNewLine
            ret += "    Source: " + ex2.Source
        End If
        ErrMsg = ret
        ' ErrMsg is stored even when no box is shown, so callers can read ErrorMsg after a failed
        ' call.
        If ShowErrMsg Then
            MsgBox(ret, MsgBoxStyle.Exclamation, "DBaseEnv0701 - Digital" + IIf(Utils.Utils.Is64bit, " [x64]", ""))
        End If
    End Sub

    ''' <summary>
    ''' Returns False when Open leaves the connection unconnected, reporting LastException if one
    ''' was recorded; a DbException during opening is reported too, while other exception types
    ''' propagate.
    ''' </summary>
    Public Function StartConnection(ByVal ConnectionString As String) As Boolean
        Dim ret As Boolean
        Try
            cn = New ConnectionEx(DataProvider, ConnectionString)
            cn.Open()
            ret = cn.Connected
            If Not ret Then
                If cn.LastException IsNot Nothing Then
                    ShowError(cn.LastException)
                End If
            End If
        Catch ex As DbException
            ShowError(ex)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Example with SQLClient, server srv, database db and no user or password:
    ''' SERVER=srv;DATABASE=db;Integrated Security=true;. A non-empty ServerType skips the provider
    ''' switch and builds a server, user id and password string with no database part.
    ''' </summary>
    Public Function StartConnection(ByVal Server As String, ByVal Database As String, ByVal User As String, Optional ByVal Password As String = "", Optional ByVal ServerType As String = "") As Boolean
        Dim ConnStr As String = String.Empty
        Dim ret As Boolean
        Try
            If ServerType = String.Empty Then
                Select Case DataProvider
                    Case DataProviderType.OdbcType
                        ConnStr = "DRIVER={SQL Server Native Client 10.0};SERVER=" + Server + ";DATABASE=" + Database + ";"
                    Case DataProviderType.OleDb
                        ConnStr = "PROVIDER=SQLOLEDB.1;SERVER=" + Server + ";DATABASE=" + Database + ";"
                    Case DataProviderType.SQLClient
                        ConnStr = "SERVER=" + Server + ";DATABASE=" + Database + ";"
                    Case DataProviderType.PostgreSQL
                        ConnStr = "SERVER=" + Server + ";DATABASE=" + Database + ";" + IIf(IsUnicode, "Encoding='UTF8';", String.Empty)
                End Select
                ' Integrated security is used only when both user and password are empty; a user
                ' with an empty password gets USER ID alone. A provider outside the switch, such
                ' as SQLite, gets only these credential parts.
                If User = String.Empty And Password = String.Empty Then
                    ConnStr += "Integrated Security=true;"
                End If
                If User <> String.Empty Then
                    ConnStr += "USER ID=" + User + ";"
                End If
                If Password <> String.Empty Then
                    ConnStr += "PASSWORD=" + Password + ";"
                End If
            Else
                ConnStr = "server=" + Server + ";user id=" + User + ";password=" + Password + ";"
            End If
            cn = New ConnectionEx(DataProvider, ConnStr)
            cn.Open()
            ret = cn.Connected
            If Not ret Then
                ShowError(cn.LastException)
            End If
        Catch ex As DbException
            ShowError(ex)
        End Try
        Return ret
    End Function

    Public Sub StartConnection()
        ' Opens nothing; this overload only flags the session as web-based, which WebConnection
        ' reports.
        Web = True
    End Sub

    Public Sub UseProxy(ByVal ProxyAddress As String, ByVal ProxyPort As Integer, ByVal Domain As String, ByVal User As String, ByVal Password As String)
        ' An empty address clears the proxy; otherwise address and port are joined with a colon,
        ' and the credentials combine user, password and domain. DBaseZip copies this proxy onto
        ' each web service call.
        If ProxyAddress <> String.Empty Then
            Dim myCred As New System.Net.NetworkCredential(User, Password, Domain)
            ProxyData = New System.Net.WebProxy(ProxyAddress + ":" + CStr(ProxyPort))
            ProxyData.Credentials = myCred
        Else
            ProxyData = Nothing
        End If
    End Sub

    Property ShowErrorMsg() As Boolean
        Get
            Return ShowErrMsg
        End Get
        Set(ByVal Value As Boolean)
            ShowErrMsg = Value
        End Set
    End Property

    Property Unicode() As Boolean
        Get
            Return IsUnicode
        End Get
        Set(ByVal Value As Boolean)
            IsUnicode = Value
        End Set
    End Property

    ReadOnly Property WebConnection() As Boolean
        Get
            Return Web
        End Get
    End Property

End Class
End Namespace
