' Client for a SOAP upload service with two operations: deleting a named file, and sending one
' numbered part of a file's bytes. Each operation can be called synchronously or asynchronously.
' The constructor reads the endpoint address from application settings and turns on default
' credentials when that address is a localhost port of 1024 or above. The Url and
' UseDefaultCredentials properties share a flag, so credentials that were switched on
' automatically for a local endpoint are switched off again when the address moves elsewhere,
' while a value set by the caller is kept. Asynchronous calls report back through the
' DeleteCompleted and TransferCompleted events.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Upload
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadFileSoap", [Namespace]:="http://tempuri.org/transfer/upload")>  _
    Public Class UploadFile
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Built on the first DeleteAsync call and reused by every later call.
        ''' </summary>
        Private DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Built on the first TransferAsync call and reused by every later call.
        ''' </summary>
        Private TransferOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials are on because the constructor found a local
        ''' endpoint; any write through the UseDefaultCredentials property sets it to true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the address is in place before the
            ' local-endpoint check below reads it.
            Me.Url = My.MySettings.Default.Dalsano_Upload_UploadFile
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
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
                ' Reads the old address before it is overwritten: only a move from a local to a
                ' non-local address, with credentials never set by the caller, turns default
                ' credentials off, so an explicit choice survives address changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' Records that the caller chose the value, so the Url setter will not undo it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event DeleteCompleted As DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event TransferCompleted As TransferCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/transfer/upload/Delete", RequestNamespace:="http://tempuri.org/transfer/upload", ResponseNamespace:="http://tempuri.org/transfer/upload", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Delete(ByVal Filename As String)
            ' Blocks until the service answers; a SOAP fault comes back as an exception thrown by
            ' Invoke.
            Me.Invoke("Delete", New Object() {Filename})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAsync(ByVal Filename As String)
            Me.DeleteAsync(Filename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAsync(ByVal Filename As String, ByVal userState As Object)
            ' The callback delegate is created once and cached in the field instead of being
            ' rebuilt on each call.
            If (Me.DeleteOperationCompleted Is Nothing) Then
                Me.DeleteOperationCompleted = AddressOf Me.OnDeleteOperationCompleted
            End If
            Me.InvokeAsync("Delete", New Object() {Filename}, Me.DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached; handlers get the error, cancel flag
            ' and user state from the finished call, since Delete returns no result to pass on.
            If (Not (Me.DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/transfer/upload/Transfer", RequestNamespace:="http://tempuri.org/transfer/upload", ResponseNamespace:="http://tempuri.org/transfer/upload", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Transfer(ByVal Filename As String, ByVal NumPart As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Data() As Byte)
            ' Filename, NumPart and Data are sent in that order as the elements of the wrapped
            ' request, with the byte array written as base64 text.
            Me.Invoke("Transfer", New Object() {Filename, NumPart, Data})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransferAsync(ByVal Filename As String, ByVal NumPart As Integer, ByVal Data() As Byte)
            Me.TransferAsync(Filename, NumPart, Data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransferAsync(ByVal Filename As String, ByVal NumPart As Integer, ByVal Data() As Byte, ByVal userState As Object)
            ' Cached the same way as the Delete callback.
            If (Me.TransferOperationCompleted Is Nothing) Then
                Me.TransferOperationCompleted = AddressOf Me.OnTransferOperationCompleted
            End If
            Me.InvokeAsync("Transfer", New Object() {Filename, NumPart, Data}, Me.TransferOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransferOperationCompleted(ByVal arg As Object)
            ' Follows the Delete completion pattern: handlers receive only the error, the
            ' cancellation flag and the caller's userState.
            If (Not (Me.TransferCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransferCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' To cancel a pending call, pass the same userState object that was given to
            ' DeleteAsync or TransferAsync.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws for a string that is not an absolute URI.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: host LOCALHOST on port 8080 passes, because the host match ignores case and
            ' 8080 >= 1024; localhost on the default HTTP port 80, or any other host, returns
            ' false.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub TransferCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
