' Wraps a SOAP web service with four operations, each sending a byte array as base64 and returning
' either a Boolean with a message or a DataSet. Every operation comes in two forms. The blocking
' form goes through Invoke and unpacks the results array. The Async form goes through InvokeAsync
' with a cached callback, which raises a public event carrying a typed event-args object around
' that same array. The constructor takes the endpoint from application settings, and the shadowed
' Url and UseDefaultCredentials properties share a flag that decides whether moving off a
' localhost endpoint also switches off default credentials.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebData
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataSoap", [Namespace]:="http://dataservice.example/")>  _
    Public Class Data
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion callback field starts as Nothing, is created on the first Async call of
        ''' its operation and is reused by every later call.
        ''' </summary>
        Private DeleteDataZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExecuteQueryZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDataZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDataZipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays false only when the constructor turned default credentials on by itself for a
        ''' local endpoint; any explicit set of UseDefaultCredentials makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url setter runs its credential check before the local
            ' test below.
            Me.Url = My.MySettings.Default.Digital_WebData_Data
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter used here marks the flag true, so the next line must come
                ' after it to record that the choice was automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only on a move from a local endpoint to a
                ' non-local one when nobody set them explicitly. For example, going from localhost
                ' on port 8080 to another host turns them off, but not if the caller had set
                ' UseDefaultCredentials.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the explicit flag is left unchanged.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, counts as explicit, and later Url
                ' changes then leave the credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The completion events fire only for the Async methods, and only once their call has
        ''' finished.
        ''' </summary>
        Public Event DeleteDataZipCompleted As DeleteDataZipCompletedEventHandler
        
        Public Event ExecuteQueryZipCompleted As ExecuteQueryZipCompletedEventHandler
        
        Public Event GetDataZipCompleted As GetDataZipCompletedEventHandler
        
        Public Event UpdateDataZipCompleted As UpdateDataZipCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dataservice.example/DeleteDataZip", RequestNamespace:="http://dataservice.example/", ResponseNamespace:="http://dataservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDataZip(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal b() As Byte, ByRef Msg As String) As Boolean
            ' Blocks until the reply arrives; the results array holds the Boolean return at index
            ' 0 and the returned message at index 1, which then overwrites the caller's Msg.
            Dim results() As Object = Me.Invoke("DeleteDataZip", New Object() {b, Msg})
            Msg = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the call carries no token of its own for CancelAsync.
        ''' </summary>
        Public Overloads Sub DeleteDataZipAsync(ByVal b() As Byte, ByVal Msg As String)
            Me.DeleteDataZipAsync(b, Msg, Nothing)
        End Sub
        
        ''' <summary>
        ''' Msg goes out by value here, so the service's reply message can only be read from the
        ''' event args' Msg property.
        ''' </summary>
        Public Overloads Sub DeleteDataZipAsync(ByVal b() As Byte, ByVal Msg As String, ByVal userState As Object)
            If (Me.DeleteDataZipOperationCompleted Is Nothing) Then
                Me.DeleteDataZipOperationCompleted = AddressOf Me.OnDeleteDataZipOperationCompleted
            End If
            ' userState travels with the call and comes back in the event args, and CancelAsync
            ' uses it to find this call.
            Me.InvokeAsync("DeleteDataZip", New Object() {b, Msg}, Me.DeleteDataZipOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDataZipOperationCompleted(ByVal arg As Object)
            ' DeleteDataZipCompletedEvent is the event's backing field; when no handler is
            ' attached it is Nothing and the result is silently discarded.
            If (Not (Me.DeleteDataZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancellation flag and userState from the base class's
                ' InvokeCompletedEventArgs into the typed args.
                RaiseEvent DeleteDataZipCompleted(Me, New DeleteDataZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dataservice.example/ExecuteQueryZip", RequestNamespace:="http://dataservice.example/", ResponseNamespace:="http://dataservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteQueryZip(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal b() As Byte, ByRef Msg As String) As Boolean
            ' Same layout as DeleteDataZip: Boolean at index 0, returned message at index 1.
            Dim results() As Object = Me.Invoke("ExecuteQueryZip", New Object() {b, Msg})
            Msg = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ExecuteQueryZipAsync(ByVal b() As Byte, ByVal Msg As String)
            Me.ExecuteQueryZipAsync(b, Msg, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazily created callback is shared by every ExecuteQueryZip call on this instance.
        ''' </summary>
        Public Overloads Sub ExecuteQueryZipAsync(ByVal b() As Byte, ByVal Msg As String, ByVal userState As Object)
            If (Me.ExecuteQueryZipOperationCompleted Is Nothing) Then
                Me.ExecuteQueryZipOperationCompleted = AddressOf Me.OnExecuteQueryZipOperationCompleted
            End If
            Me.InvokeAsync("ExecuteQueryZip", New Object() {b, Msg}, Me.ExecuteQueryZipOperationCompleted, userState)
        End Sub
        
        Private Sub OnExecuteQueryZipOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the completion of ExecuteQueryZip is dropped.
            If (Not (Me.ExecuteQueryZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExecuteQueryZipCompleted(Me, New ExecuteQueryZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dataservice.example/GetDataZip", RequestNamespace:="http://dataservice.example/", ResponseNamespace:="http://dataservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataZip(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal b() As Byte) As System.Data.DataSet
            ' This operation has no message parameter, so the results array carries only the
            ' DataSet at index 0.
            Dim results() As Object = Me.Invoke("GetDataZip", New Object() {b})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDataZipAsync(ByVal b() As Byte)
            Me.GetDataZipAsync(b, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations, only the byte array is sent, with no message slot.
        ''' </summary>
        Public Overloads Sub GetDataZipAsync(ByVal b() As Byte, ByVal userState As Object)
            If (Me.GetDataZipOperationCompleted Is Nothing) Then
                Me.GetDataZipOperationCompleted = AddressOf Me.OnGetDataZipOperationCompleted
            End If
            Me.InvokeAsync("GetDataZip", New Object() {b}, Me.GetDataZipOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDataZipOperationCompleted(ByVal arg As Object)
            ' Without a GetDataZipCompleted subscriber, the returned DataSet is discarded.
            If (Not (Me.GetDataZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDataZipCompleted(Me, New GetDataZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dataservice.example/UpdateDataZip", RequestNamespace:="http://dataservice.example/", ResponseNamespace:="http://dataservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDataZip(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal b() As Byte, ByRef Msg As String) As Boolean
            ' Same layout as the other Boolean operations: Boolean at index 0, message at index 1
            ' copied back into Msg.
            Dim results() As Object = Me.Invoke("UpdateDataZip", New Object() {b, Msg})
            Msg = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateDataZipAsync(ByVal b() As Byte, ByVal Msg As String)
            Me.UpdateDataZipAsync(b, Msg, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is created on first use and reused by later UpdateDataZip calls.
        ''' </summary>
        Public Overloads Sub UpdateDataZipAsync(ByVal b() As Byte, ByVal Msg As String, ByVal userState As Object)
            If (Me.UpdateDataZipOperationCompleted Is Nothing) Then
                Me.UpdateDataZipOperationCompleted = AddressOf Me.OnUpdateDataZipOperationCompleted
            End If
            Me.InvokeAsync("UpdateDataZip", New Object() {b, Msg}, Me.UpdateDataZipOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDataZipOperationCompleted(ByVal arg As Object)
            ' Without an UpdateDataZipCompleted subscriber, the outcome is discarded.
            If (Not (Me.UpdateDataZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDataZipCompleted(Me, New UpdateDataZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which looks up the pending call by the same userState object
        ''' that was passed to an Async method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns true only for the host localhost (in any letter case) on a port of 1024 or
        ''' higher. For example, localhost:8080 gives true, while localhost on the default HTTP port
        ''' 80 gives false.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Returns false early for Nothing or String.Empty before the Uri constructor is
            ' reached; a relative or malformed URL would make that constructor throw.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signature for DeleteDataZipCompleted; sender is the proxy instance that raised the
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub DeleteDataZipCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDataZipCompletedEventArgs)
    
    ''' <summary>
    ''' Holds the raw results array of one finished DeleteDataZip call. Its getters throw if the
    ''' call failed or was cancelled, so handlers should check Error and Cancelled before reading
    ''' Result or Msg.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DeleteDataZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same index layout as the blocking call: Boolean at 0, message at 1.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion callback, creates
        ''' it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Rethrows the stored error, or throws if the operation was cancelled, before the
                ' array is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property Msg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the message the service sent back, which the Async method's by-value Msg
                ' cannot deliver.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub ExecuteQueryZipCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteQueryZipCompletedEventArgs)
    
    ''' <summary>
    ''' Event args for ExecuteQueryZip; the array layout and throwing getters match
    ''' DeleteDataZipCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ExecuteQueryZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the service's Boolean return value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property Msg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the message returned by the service.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub GetDataZipCompletedEventHandler(ByVal sender As Object, ByVal e As GetDataZipCompletedEventArgs)
    
    ''' <summary>
    ''' Event args for GetDataZip, whose array holds only the DataSet at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetDataZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on a failed or cancelled call, so the DataSet is read only after a
                ' successful reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub UpdateDataZipCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDataZipCompletedEventArgs)
    
    ''' <summary>
    ''' Event args for UpdateDataZip; the layout matches the other Boolean operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class UpdateDataZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean return value, cast after the error check.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property Msg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the message returned by the service.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
End Namespace
