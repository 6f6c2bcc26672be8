Imports System.Net
Imports System.Xml.Linq

''' <summary>
''' A SOAP 1.1 endpoint on 127.0.0.1 for the program's web service clients. Each request's wrapped
''' call element goes to Answer, whose reply element is sent back in a SOAP envelope. Replies are
''' buffered with ContentLength64 (Mono's client fails on chunked replies).
''' </summary>
Public NotInheritable Class SoapStandIn
    Implements IDisposable

    ''' <summary>
    ''' The SOAP 1.1 envelope namespace, used to find the request Body and to wrap each reply.
    ''' </summary>
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Listener As New HttpListener
    Private ReadOnly Answer As Func(Of XElement, XElement)
    Public ReadOnly Url As String

    Public Sub New(path As String, answer As Func(Of XElement, XElement))
        ' Binding to port 0 lets the system pick a free port, which is read and then released for
        ' HttpListener.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Me.Answer = answer
        Url = "http://127.0.0.1:" & port & "/" & path
        ' The prefix is the port's root, so requests on any path reach Serve; the path appears
        ' only in Url.
        Listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        Listener.Start()
        ' A background thread does not keep the test process alive.
        Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>
    ''' Handles one request at a time. Once Dispose closes the listener, GetContext throws and the
    ''' loop ends.
    ''' </summary>
    Private Sub Serve()
        While Listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = Listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Dim body As Byte()
            Try
                Dim request = XDocument.Load(ctx.Request.InputStream)
                ' The first child of Body is the wrapped call element handed to Answer.
                Dim reply = Answer(request.Root.Element(Soap + "Body").Elements().First())
                body = Text.Encoding.UTF8.GetBytes(New XElement(Soap + "Envelope", New XElement(Soap + "Body", reply)).ToString(SaveOptions.DisableFormatting))
                ctx.Response.ContentType = "text/xml; charset=utf-8"
            Catch ex As Exception
                body = Text.Encoding.UTF8.GetBytes(ex.Message)
                ctx.Response.StatusCode = 500
            End Try
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the listener stops it, which ends the Serve thread.
        Listener.Close()
    End Sub
End Class
