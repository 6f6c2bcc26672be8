' Wraps a TCP socket that either connects out or listens, and hands each accepted connection to a
' new instance of the same class. Each connected instance runs a background thread that reads
' chunks and raises OnRead with both ASCII text and raw bytes. For accepted connections, the
' listener raises OnListening before starting the new instance's receive thread, so handlers can
' be attached before any data arrives. Close sets IsClosing, which both loops check, then shuts
' down the sockets and aborts the threads. Failures are stored for LastError and reported through
' OnError rather than rethrown, though Connect catches only SocketException.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text.RegularExpressions

Namespace Network
Public Class SocketObject

    Private SendSocket As Socket
    Private ListenSocket As Socket
    Private ListenThread As Thread
    Private SocketThread As Thread
    ''' <summary>
    ''' ASCII text is used both ways: Receive decodes with it and Write(String) encodes with it, so
    ''' characters outside ASCII do not survive the round trip.
    ''' </summary>
    Private Encoding As New System.Text.ASCIIEncoding()

    Dim TagObject As Object
    Private AddressValue As String
    Private PortValue As Integer
    Dim ErrMsg As String
    ''' <summary>
    ''' Set only by Close, and checked by Receive and ListenProcedure to leave their loops.
    ''' </summary>
    Dim IsClosing As Boolean

    Public Delegate Sub DisconnectHandler(ByRef Socket As SocketObject)
    Public Delegate Sub ErrorHandler(ByRef Socket As SocketObject, ByVal Reason As String)
    Public Delegate Sub ListeningHandler(ByRef Listener As SocketObject)
    Public Delegate Sub ReadHandler(ByRef Socket As SocketObject, ByVal RecieveText As String, ByVal RecieveBytes As Byte())

    Public Event OnDisconnect As DisconnectHandler
    Public Event OnError As ErrorHandler
    Public Event OnListening As ListeningHandler
    Public Event OnRead As ReadHandler

    Sub New()
        ErrMsg = String.Empty
    End Sub

    Sub New(ByRef s As Socket)
        Me.New(s, True)
    End Sub

    Private Sub New(ByVal s As Socket, ByVal StartReceive As Boolean)
        SendSocket = s
        Me.AddressValue = s.RemoteEndPoint.ToString.Split(":"c)(0)
        Me.PortValue = CInt(s.LocalEndPoint.ToString.Split(":"c)(1))

        SocketThread = New Thread(AddressOf Receive)
        SocketThread.Name = "Socket thread"
        ' Receiving starts here unless the caller starts it later, after OnListening.
        If StartReceive Then SocketThread.Start(s)
    End Sub


    ''' <summary>
    ''' Closes the listener first and then the data socket, and swallows every exception so Close
    ''' can be called in any state.
    ''' </summary>
    Public Sub Close()
        IsClosing = True
        If ListenSocket IsNot Nothing Then
            Try
                If ListenThread IsNot Nothing Then
                    If ListenThread.IsAlive Then
                        ' Aborts the listener thread because it is normally blocked in Accept and
                        ' would not see IsClosing on its own.
                        ListenThread.Abort()
                    End If
                End If
                ListenSocket.Shutdown(SocketShutdown.Both)
            Catch ex As Exception

            Finally
                ListenSocket.Close()
                ListenSocket = Nothing
            End Try
        End If
        Try
            If SendSocket IsNot Nothing Then

                ' Shutdown is called only while connected, because Socket.Shutdown on an
                ' unconnected socket throws.
                If SendSocket.Connected Then
                    SendSocket.Shutdown(SocketShutdown.Both)
                End If
                SendSocket.Close()
                If SocketThread IsNot Nothing Then
                    If SocketThread.IsAlive Then
                        SocketThread.Abort()
                    End If
                End If
                SocketThread = Nothing
                SendSocket = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Function Connect(ByVal Address As String, ByVal Port As Integer) As Boolean
        SendSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        SendSocket.ReceiveBufferSize = 1024
        Dim IsDNS As Boolean
        Dim Reg As New Regex("(\d+\.){3}\d+")
        IsDNS = Not Reg.IsMatch(Address)

        Try
            If IsDNS Then
                Dim Addresses() As IPAddress = Dns.GetHostEntry(Address).AddressList
                Dim addr As Integer
                ' Picks the first IPv4 entry. If there is none the loop ends with addr equal to
                ' Length; for example, two IPv6-only entries leave addr = 2 and raise
                ' AddressFamilyNotSupported.
                For addr = 0 To Addresses.Length - 1
                    If Addresses(addr).AddressFamily = AddressFamily.InterNetwork Then
                        Exit For
                    End If
                Next
                If addr = Addresses.Length Then
                    Throw New SocketException(CInt(SocketError.AddressFamilyNotSupported))
                End If
                Dim Endpoint As New IPEndPoint(Addresses(addr), Port)
                SendSocket.Connect(Endpoint)
            Else
                SendSocket.Connect(Address, Port)
            End If
        Catch ex As Sockets.SocketException
            ' On failure the socket is closed, the message is recorded and False is returned, and
            ' no receive thread is started.
            SendSocket.Close()
            ErrMsg = ex.Message
            RaiseEvent OnError(Me, "Connection failed: " & ex.Message)
            Return False
        End Try

        AddressValue = Address
        PortValue = Port
        SocketThread = New Thread(AddressOf Receive)
        SocketThread.Name = "Socket thread"
        SocketThread.Start(SendSocket)
        Return True
    End Function

    Public Function Listen(ByVal Port As Integer) As Boolean
        ListenSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

        Dim EndPoint As New IPEndPoint(IPAddress.Any, Port)
        PortValue = Port

        Try
            ListenSocket.Bind(EndPoint)
            ' Binds on every IPv4 interface and allows up to 64 pending connections.
            ListenSocket.Listen(64)
            ListenThread = New Thread(AddressOf ListenProcedure)
            ListenThread.Name = "Socket listener thread"
            ListenThread.Start()
            Return True
        Catch ex As Exception
            ErrMsg = ex.Message
            RaiseEvent OnError(Me, "Port is already in use: " & ex.Message)
            Return False
        End Try
    End Function

    Private Sub ListenProcedure()
        While True
            ' Accept blocks until a client arrives. The wrapper is built with StartReceive False
            ' so OnListening handlers can subscribe before the thread below starts reading.
            Dim ns As New SocketObject(ListenSocket.Accept, False)
            RaiseEvent OnListening(ns)
            If ns.SocketThread IsNot Nothing Then ns.SocketThread.Start(ns.SendSocket)
            ' IsClosing is only examined after an Accept returns.
            If IsClosing = True Then Exit While
        End While
    End Sub

    Private Sub Receive(ByVal s As Socket)
        If IsClosing Then Exit Sub
        If Not s.Connected Then Exit Sub
        ' A VB array bound is the upper index, so a ReceiveBufferSize of 1024 gives a 1025-byte
        ' buffer.
        Dim RcvBuffer(s.ReceiveBufferSize) As [Byte]
        Try
            While True

                If IsClosing Then Exit Sub
                If Not s.Connected Then
                    RaiseEvent OnDisconnect(Me)
                    Exit While
                End If
                ' Blocks until data arrives. A return of zero means the peer closed gracefully and
                ' is reported as OnDisconnect.
                Dim ReceivedData As Integer = s.Receive(RcvBuffer)

                If ReceivedData > 0 Then

                    ' Copies out exactly the received bytes, so 300 received bytes yield
                    ' bytes(0..299) instead of the whole buffer.
                    Dim bytes(ReceivedData - 1) As Byte
                    Dim b As String = Encoding.GetString(RcvBuffer, 0, ReceivedData)
                    Array.Copy(RcvBuffer, bytes, ReceivedData)
                    RaiseEvent OnRead(Me, b, bytes)
                Else
                    RaiseEvent OnDisconnect(Me)
                    Exit While
                End If

            End While
        Catch ex As SocketException
            ' ConnectionAborted ends the thread without raising OnError.
            If ex.SocketErrorCode = SocketError.ConnectionAborted Then
                Exit Sub
            Else
                ErrMsg = ex.Message
                RaiseEvent OnError(Me, "Connection failed: " & ex.Message)
            End If

        End Try
    End Sub

    Public Sub Write(ByVal Value As String)
        Dim Bytes As Byte() = Encoding.GetBytes(Value)
        Try
            ' Sends only while connected and otherwise drops the text silently.
            If SendSocket.Connected Then
                SendSocket.Send(Bytes, Bytes.Length, SocketFlags.None)
            End If
        Catch ex As Sockets.SocketException
            ErrMsg = ex.Message
            RaiseEvent OnError(Me, "Send failed: " & ex.Message)
        Catch ex As Exception
            ErrMsg = ex.Message
            RaiseEvent OnError(Me, "Send failed: " & ex.Message)
        End Try
    End Sub

    Public Sub Write(ByVal Data As Byte())
        ' Unlike the string overload, this returns quietly when there is no socket.
        If SendSocket Is Nothing Then
            Exit Sub
        End If

        Try
            If SendSocket.Connected Then
                SendSocket.Send(Data, Data.Length, SocketFlags.None)
            End If
        Catch ex As Sockets.SocketException
            ErrMsg = ex.Message
            RaiseEvent OnError(Me, "Send failed: " & ex.Message)
        Catch ex As Exception
            ErrMsg = ex.Message
            RaiseEvent OnError(Me, "Send failed: " & ex.Message)
        End Try
    End Sub

    Public ReadOnly Property Address() As String
        Get
            Return AddressValue
        End Get
    End Property

    Public ReadOnly Property Connected() As Boolean

        Get
            ' Reflects Socket.Connected, which reports the state as of the last send or receive,
            ' not a live check.
            Return SendSocket IsNot Nothing AndAlso SendSocket.Connected
        End Get
    End Property

    Public ReadOnly Property LastError() As String
        Get
            Return ErrMsg
        End Get
    End Property

    Public ReadOnly Property Port() As Integer
        Get
            ' This is the target port after Connect, the bound port after Listen, or the local
            ' port for an accepted connection.
            Return PortValue
        End Get
    End Property

    ''' <summary>
    ''' Caller-owned value that this class stores but never reads.
    ''' </summary>
    Public Property Tag() As Object
        Get
            Return TagObject
        End Get
        Set(ByVal value As Object)
            TagObject = value
        End Set
    End Property

End Class
End Namespace
