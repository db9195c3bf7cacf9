' Client proxy for a SOAP images service with six operations: three downloads keyed by user name,
' password and gate id, and three uploads that add a site id, a file type and the image data as a
' string. Each operation can be called in three ways: a blocking call through Invoke, a Begin/End
' pair built on IAsyncResult, or an event-based Async call whose completion raises a matching
' Completed event carrying a typed event-args object. The endpoint URL comes from application
' settings at construction. The Url setter and the UseDefaultCredentials setter share one flag, so
' that default credentials switched on automatically for a localhost endpoint are switched off
' again when the URL moves elsewhere. For the event pattern, attach the handler before starting
' the call. For Begin/End, pass the IAsyncResult from Begin to the matching End method.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml

Namespace WSImages
    
    ''' <summary>
    ''' Proxy class for the binding named imagesSoap. The base SoapHttpClientProtocol turns each
    ''' call's argument array into a wrapped, literal SOAP body and sends it over HTTP. It finds
    ''' each operation's SOAP action and parameter layout through the method attributes below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="imagesSoap", [Namespace]:="http://tempuri.org/TransGateway/Images")>  _
    Public Class images
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This field and the five below each hold one operation's completion callback. Each is
        ''' created on that operation's first event-based call and reused after that, so a delegate
        ''' is not allocated on every call.
        ''' </summary>
        Private DownloadCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadSignatureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadSignatureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor found a local endpoint and enabled default credentials
        ''' itself. The UseDefaultCredentials setter, or a non-local URL at construction, sets it to
        ''' True, and then the Url setter never clears the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the base URL and credential settings exist
            ' before the shadowing Url setter reads them below.
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below rather than the base one.
            ' At this point the explicit flag still has its default value of False.
            Me.Url = My.MySettings.Default.Exerciser_WSImages_Images
            ' With a localhost URL on port 8080, the port is at least 1024 and the host matches,
            ' so default credentials are turned on. With a URL on a remote host at port 80, the
            ' test fails and the flag is marked explicit.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing setter, which also sets the explicit flag to
                ' True as a side effect.
                Me.UseDefaultCredentials = true
                ' Must come after the line above, which has just set the flag to True. Clearing it
                ' here lets a later Url change undo the automatic credential choice. If the two
                ' lines were swapped, the flag would end up True.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can reverse default credentials that
        ''' were enabled only because the old endpoint was local.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three parts must hold: the current URL is local, default credentials were
                ' not chosen by the caller, and the new URL is not local. For example, moving from
                ' localhost port 5000 to a remote host clears the credentials. Moving between two
                ' localhost ports leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to MyBase rather than Me.UseDefaultCredentials, so the explicit
                    ' flag stays False and a later move back and forth keeps the same automatic
                    ' behaviour.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check has to read the old URL from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller, True or False, is recorded
        ''' as an explicit choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once set, nothing in this class sets the flag back to False, so the Url setter
                ' stops changing the credentials for the rest of this instance's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event DownloadCheckCompleted As DownloadCheckCompletedEventHandler
        
        '''<remarks/>
        Public Event DownloadSignatureCompleted As DownloadSignatureCompletedEventHandler
        
        '''<remarks/>
        Public Event DownloadReceiptCompleted As DownloadReceiptCompletedEventHandler
        
        '''<remarks/>
        Public Event UploadCheckCompleted As UploadCheckCompletedEventHandler
        
        '''<remarks/>
        Public Event UploadSignatureCompleted As UploadSignatureCompletedEventHandler
        
        '''<remarks/>
        Public Event UploadReceiptCompleted As UploadReceiptCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadCheck", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadCheck(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer) As System.Xml.XmlNode
            ' Arguments go in the order the service expects, matched by position. Invoke sends the
            ' request and waits for the reply. A SOAP fault or transport failure is thrown from
            ' here, not returned.
            Dim results() As Object = Me.Invoke("DownloadCheck", New Object() {UserName, Password, GateID})
            ' The wrapped response holds a single return value at index 0. If it is Nothing, CType
            ' passes Nothing through to the caller.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginDownloadCheck(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without waiting for the reply. The name string must match the
            ' attributed DownloadCheck method, because the base class uses that method's SOAP
            ' metadata.
            Return Me.BeginInvoke("DownloadCheck", New Object() {UserName, Password, GateID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDownloadCheck(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Blocks until the call started by BeginDownloadCheck finishes, and throws here any
            ' failure that occurred during it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownloadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer)
            ' Passes a Nothing state. Calls started this way cannot be told apart in the completed
            ' event or picked out by CancelAsync.
            Me.DownloadCheckAsync(UserName, Password, GateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownloadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal userState As Object)
            ' The callback is built on first use only and then kept in the field for every later
            ' DownloadCheck call on this instance.
            If (Me.DownloadCheckOperationCompleted Is Nothing) Then
                Me.DownloadCheckOperationCompleted = AddressOf Me.OnDownloadCheckOperationCompleted
            End If
            ' The base class runs the call on another thread. It posts the callback through the
            ' synchronization context captured here, so in a UI application the completed event
            ' runs on the starting thread.
            Me.InvokeAsync("DownloadCheck", New Object() {UserName, Password, GateID}, Me.DownloadCheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that the base class built, holding the results
        ''' array, any error, the cancel flag and the caller's state.
        ''' </summary>
        Private Sub OnDownloadCheckOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome, including any error, is silently dropped.
            If (Not (Me.DownloadCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the base outcome into the typed args, whose Result property does the cast
                ' to XmlNode for the handler.
                RaiseEvent DownloadCheckCompleted(Me, New DownloadCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadSignature", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadSignature(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer) As System.Xml.XmlNode
            ' Same blocking path as DownloadCheck with the same three arguments; only the SOAP
            ' operation differs.
            Dim results() As Object = Me.Invoke("DownloadSignature", New Object() {UserName, Password, GateID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginDownloadSignature(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name is passed as a string and must stay in step with the
            ' DownloadSignature method name.
            Return Me.BeginInvoke("DownloadSignature", New Object() {UserName, Password, GateID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDownloadSignature(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A failure in the signature download surfaces here, not from BeginDownloadSignature.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownloadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer)
            ' Use the four-argument overload to tag concurrent signature downloads with distinct
            ' states.
            Me.DownloadSignatureAsync(UserName, Password, GateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownloadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal userState As Object)
            ' Cached separately from the check download's callback, so each operation raises only
            ' its own event.
            If (Me.DownloadSignatureOperationCompleted Is Nothing) Then
                Me.DownloadSignatureOperationCompleted = AddressOf Me.OnDownloadSignatureOperationCompleted
            End If
            Me.InvokeAsync("DownloadSignature", New Object() {UserName, Password, GateID}, Me.DownloadSignatureOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadSignatureOperationCompleted(ByVal arg As Object)
            ' Skipped when nothing is subscribed, so a result that arrives before a handler is
            ' attached is lost.
            If (Not (Me.DownloadSignatureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler reads Result, which throws if the call failed or was cancelled.
                RaiseEvent DownloadSignatureCompleted(Me, New DownloadSignatureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadReceipt", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadReceipt(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer) As System.Xml.XmlNode
            ' Receipt download, following the same three-argument layout as the other downloads.
            Dim results() As Object = Me.Invoke("DownloadReceipt", New Object() {UserName, Password, GateID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginDownloadReceipt(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name must match the DownloadReceipt method.
            Return Me.BeginInvoke("DownloadReceipt", New Object() {UserName, Password, GateID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDownloadReceipt(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The single return value sits at index 0 of the results array.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownloadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer)
            ' Forwards with a Nothing state.
            Me.DownloadReceiptAsync(UserName, Password, GateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownloadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal userState As Object)
            ' Created once per instance, as with the other operations.
            If (Me.DownloadReceiptOperationCompleted Is Nothing) Then
                Me.DownloadReceiptOperationCompleted = AddressOf Me.OnDownloadReceiptOperationCompleted
            End If
            Me.InvokeAsync("DownloadReceipt", New Object() {UserName, Password, GateID}, Me.DownloadReceiptOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadReceiptOperationCompleted(ByVal arg As Object)
            ' No handler means no notification and no error report.
            If (Not (Me.DownloadReceiptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the state object passed to DownloadReceiptAsync, so a handler can
                ' match the reply to its request.
                RaiseEvent DownloadReceiptCompleted(Me, New DownloadReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadCheck", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadCheck(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String) As System.Xml.XmlNode
            ' Upload argument order is user name, password, site id, gate id, file type, image
            ' data, and it must match the server's parameter order. ImageData travels as a string,
            ' so any binary image must already be in text form; this proxy does no encoding.
            Dim results() As Object = Me.Invoke("UploadCheck", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData})
            ' The server's reply to an upload is also returned as an XmlNode, read from index 0.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadCheck(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must keep the same six-item order as UploadCheck.
            Return Me.BeginInvoke("UploadCheck", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadCheck(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Throws any upload failure that occurred after BeginUploadCheck returned.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String)
            ' Forwards to the seven-argument overload with a Nothing state.
            Me.UploadCheckAsync(UserName, Password, SiteID, GateID, FileType, ImageData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal userState As Object)
            ' Lazily creates the upload-check callback and keeps it for later calls.
            If (Me.UploadCheckOperationCompleted Is Nothing) Then
                Me.UploadCheckOperationCompleted = AddressOf Me.OnUploadCheckOperationCompleted
            End If
            ' The whole ImageData string goes into the request body in one call, so the request
            ' grows with the image size.
            Me.InvokeAsync("UploadCheck", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, Me.UploadCheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadCheckOperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions are discarded.
            If (Not (Me.UploadCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in the check-upload args type.
                RaiseEvent UploadCheckCompleted(Me, New UploadCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadSignature", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadSignature(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String) As System.Xml.XmlNode
            ' Same six-argument layout as UploadCheck, sent to the UploadSignature operation.
            Dim results() As Object = Me.Invoke("UploadSignature", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadSignature(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name must match the UploadSignature method.
            Return Me.BeginInvoke("UploadSignature", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadSignature(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Blocks until the signature upload completes.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String)
            ' Forwards to the seven-argument overload with a Nothing state.
            Me.UploadSignatureAsync(UserName, Password, SiteID, GateID, FileType, ImageData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal userState As Object)
            ' The callback is created once per instance and reused.
            If (Me.UploadSignatureOperationCompleted Is Nothing) Then
                Me.UploadSignatureOperationCompleted = AddressOf Me.OnUploadSignatureOperationCompleted
            End If
            ' Starts the signature upload on a background thread and returns at once.
            Me.InvokeAsync("UploadSignature", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, Me.UploadSignatureOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadSignatureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result and any error are discarded.
            If (Not (Me.UploadSignatureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised through the context captured when UploadSignatureAsync was called.
                RaiseEvent UploadSignatureCompleted(Me, New UploadSignatureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadReceipt", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadReceipt(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String) As System.Xml.XmlNode
            ' Receipt upload, with the same six-argument order as the other uploads.
            Dim results() As Object = Me.Invoke("UploadReceipt", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadReceipt(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name must match the UploadReceipt method.
            Return Me.BeginInvoke("UploadReceipt", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadReceipt(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any receipt upload failure is thrown here.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String)
            ' Forwards to the seven-argument overload with a Nothing state.
            Me.UploadReceiptAsync(UserName, Password, SiteID, GateID, FileType, ImageData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal userState As Object)
            ' The callback is cached for later calls on this instance.
            If (Me.UploadReceiptOperationCompleted Is Nothing) Then
                Me.UploadReceiptOperationCompleted = AddressOf Me.OnUploadReceiptOperationCompleted
            End If
            ' Starts the receipt upload; completion goes to OnUploadReceiptOperationCompleted.
            Me.InvokeAsync("UploadReceipt", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, Me.UploadReceiptOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadReceiptOperationCompleted(ByVal arg As Object)
            ' No subscriber means no notification.
            If (Not (Me.UploadReceiptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in the receipt-upload args type.
                RaiseEvent UploadReceiptCompleted(Me, New UploadReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels a pending event-based call started with the same userState. Its completed
            ' event then reports Cancelled, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is localhost (in any letter case) and the port is 1024
        ''' or higher. For example, localhost on port 443 gives False, and localhost on port 8080
        ''' gives True.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL returns False without parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing needs an absolute URI; a relative or malformed URL throws UriFormatException
            ' from here, which also reaches the constructor and the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the base class; index 0 holds the DownloadCheck return value when
        ''' the call succeeded.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these args, which the proxy does in
        ''' OnDownloadCheckOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws if the call failed, wrapping Error, or if it was cancelled. Check Error
                ' and Cancelled first to avoid the exception.
                Me.RaiseExceptionIfNecessary
                ' Reached only after a successful call, when index 0 holds the returned node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadSignatureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the DownloadSignature return value on success.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only by OnDownloadSignatureOperationCompleted inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Reading Result on a failed or cancelled signature download throws instead of
                ' returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' The cast happens on each read of Result, not once in the constructor.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadReceiptCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a receipt download.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps the error, the cancel flag and the state; only the results array is
        ''' stored here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Guards against reading a result that does not exist.
                Me.RaiseExceptionIfNecessary
                ' Returns the receipt node at index 0.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the server's reply to a check upload.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside this assembly, by OnUploadCheckOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws for a failed or cancelled upload.
                Me.RaiseExceptionIfNecessary
                ' The reply node sits at index 0.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadSignatureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the server's reply to a signature upload.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The stored array comes straight from the base outcome.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws if the upload failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the reply node at index 0.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadReceiptCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the server's reply to a receipt upload.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Created only by OnUploadReceiptOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws when Error is set or Cancelled is True.
                Me.RaiseExceptionIfNecessary
                ' Returns the upload reply node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
End Namespace
