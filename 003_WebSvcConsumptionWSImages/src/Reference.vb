' Wraps a SOAP web service with six operations that download or upload check, signature and
' receipt images, and each operation returns an XmlNode. The images class is a
' SoapHttpClientProtocol and offers each operation three ways: a blocking call through Invoke, a
' Begin/End pair over BeginInvoke and EndInvoke, and an event-based call through InvokeAsync that
' later raises that operation's Completed event. Each event has its own CompletedEventArgs
' subclass and delegate type, and the subclass exposes the first element of the returned results
' array as Result. The constructor reads the endpoint from application settings. The shadowed Url
' and UseDefaultCredentials properties share one flag, which decides whether default credentials
' are kept when the endpoint changes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding attribute names the SOAP binding and namespace that every operation below uses. All
''' members reach the server through the inherited Invoke, BeginInvoke and InvokeAsync methods,
''' which build and parse the messages from the method attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="imagesSoap", [Namespace]:="http://tempuri.org/TransGateway/Images")>  _
Public Class images
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callbacks for the event-based calls, one per operation. Each is created on first
    ''' use and then reused by later calls to the same operation.
    ''' </summary>
    Private DownloadCheckOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DownloadSignatureOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DownloadReceiptOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UploadCheckOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UploadSignatureOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UploadReceiptOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once a caller has chosen credentials, or once the constructor has found a non-local
    ''' endpoint. While it stays False, the Url setter may turn default credentials back off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' The endpoint comes from the application settings value Exerciser_WSImages_Images. Default
    ''' credentials are switched on only when that endpoint is on localhost with a port of 1024 or
    ''' higher.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' This goes through the shadowed Url setter. The base Url is still unset at this point, so
        ' the setter's credential check cannot fire here.
        Me.Url = My.MySettings.Default.Exerciser_WSImages_Images
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' This must come after the line above, because the shadowed UseDefaultCredentials
            ' setter sets the flag to True. Clearing it afterwards marks the local default as
            ' automatic, so a later switch to a remote endpoint can undo it.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows hides the base property only for references typed as images. Code that sets Url
    ''' through a SoapHttpClientProtocol variable skips the credential logic below.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Default credentials are dropped only when three things are all true: the old
            ' endpoint is local, nobody has set credentials explicitly, and the new endpoint is
            ' not local. Example: moving from localhost:8080 to a remote host turns them off,
            ' while moving to localhost:9000 keeps them. If the first two tests pass, the new
            ' value is parsed as a Uri, and a string that is not an absolute URI throws there
            ' before anything is assigned.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' This writes through MyBase so that the explicit flag stays False and the change
                ' is not counted as a caller's choice.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any assignment through this shadow, even one that keeps the current value, marks credentials
    ''' as set explicitly. After that, later Url changes leave them as they are.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' These fire only for calls started through the matching Async method, not for the Begin/End
    ''' or blocking forms. The handler for each call is read at the moment that call completes.
    ''' </summary>
    Public Event DownloadCheckCompleted As DownloadCheckCompletedEventHandler
    
    Public Event DownloadSignatureCompleted As DownloadSignatureCompletedEventHandler
    
    Public Event DownloadReceiptCompleted As DownloadReceiptCompletedEventHandler
    
    Public Event UploadCheckCompleted As UploadCheckCompletedEventHandler
    
    Public Event UploadSignatureCompleted As UploadSignatureCompletedEventHandler
    
    Public Event UploadReceiptCompleted As UploadReceiptCompletedEventHandler
    
    ''' <summary>
    ''' The literal, wrapped style sends the three arguments as child elements of one request
    ''' element named after the operation, under the namespace given here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadCheck", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DownloadCheck(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer) As System.Xml.XmlNode
        ' The argument array must match the method's parameter order, because Invoke maps the
        ' array to the parameters of the method named by the first argument.
        Dim results() As Object = Me.Invoke("DownloadCheck", New Object() {UserName, Password, GateID})
        ' Element 0 of the results holds the return value. The CType fails if the reply
        ' deserializes to anything other than an XmlNode.
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    ''' <summary>
    ''' The work starts without blocking. The callback receives the IAsyncResult, which must be
    ''' passed to EndDownloadCheck to get the node or to rethrow a failure.
    ''' </summary>
    Public Function BeginDownloadCheck(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DownloadCheck", New Object() {UserName, Password, GateID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke blocks until the call is done if it has not finished yet, and it throws any fault
    ''' or transport error from the call.
    ''' </summary>
    Public Function EndDownloadCheck(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    ''' <summary>
    ''' This passes Nothing as userState. Such a call is matched by CancelAsync(Nothing).
    ''' </summary>
    Public Overloads Sub DownloadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer)
        Me.DownloadCheckAsync(UserName, Password, GateID, Nothing)
    End Sub
    
    Public Overloads Sub DownloadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal userState As Object)
        ' The delegate is cached, so repeated calls do not allocate a new callback each time.
        If (Me.DownloadCheckOperationCompleted Is Nothing) Then
            Me.DownloadCheckOperationCompleted = AddressOf Me.OnDownloadCheckOperationCompleted
        End If
        ' InvokeAsync returns at once. When the call finishes, the callback is posted through the
        ' synchronization context that was current when the call started, so on a UI thread the
        ' event is raised on that thread.
        Me.InvokeAsync("DownloadCheck", New Object() {UserName, Password, GateID}, Me.DownloadCheckOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This runs once per completed event-based DownloadCheck call. It converts the generic
    ''' completion data into the typed arguments.
    ''' </summary>
    Private Sub OnDownloadCheckOperationCompleted(ByVal arg As Object)
        ' DownloadCheckCompletedEvent is the hidden backing field of the event. When no handler is
        ' attached, the result, error or cancellation is dropped without any notice.
        If (Not (Me.DownloadCheckCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array, the error, the cancelled flag and userState are all passed on
            ' unchanged, so a handler can tell its calls apart by userState.
            RaiseEvent DownloadCheckCompleted(Me, New DownloadCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same message shape as DownloadCheck, under the DownloadSignature action and element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadSignature", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DownloadSignature(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer) As System.Xml.XmlNode
        ' The three arguments go in the same order as in DownloadCheck; only the operation name
        ' differs.
        Dim results() As Object = Me.Invoke("DownloadSignature", New Object() {UserName, Password, GateID})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Function BeginDownloadSignature(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DownloadSignature", New Object() {UserName, Password, GateID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke rethrows any error from the call before the cast is reached.
    ''' </summary>
    Public Function EndDownloadSignature(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Overloads Sub DownloadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer)
        Me.DownloadSignatureAsync(UserName, Password, GateID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback is cached on first use, and then InvokeAsync runs the call in the background as
    ''' for DownloadCheckAsync.
    ''' </summary>
    Public Overloads Sub DownloadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal userState As Object)
        If (Me.DownloadSignatureOperationCompleted Is Nothing) Then
            Me.DownloadSignatureOperationCompleted = AddressOf Me.OnDownloadSignatureOperationCompleted
        End If
        Me.InvokeAsync("DownloadSignature", New Object() {UserName, Password, GateID}, Me.DownloadSignatureOperationCompleted, userState)
    End Sub
    
    Private Sub OnDownloadSignatureOperationCompleted(ByVal arg As Object)
        ' With no subscriber at completion time, the outcome of the signature download is lost.
        If (Not (Me.DownloadSignatureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownloadSignatureCompleted(Me, New DownloadSignatureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same message shape as the other downloads, under the DownloadReceipt action and element
    ''' name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadReceipt", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DownloadReceipt(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer) As System.Xml.XmlNode
        ' The reply's first result element is cast to XmlNode on the next line.
        Dim results() As Object = Me.Invoke("DownloadReceipt", New Object() {UserName, Password, GateID})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Function BeginDownloadReceipt(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DownloadReceipt", New Object() {UserName, Password, GateID}, callback, asyncState)
    End Function
    
    Public Function EndDownloadReceipt(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Overloads Sub DownloadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer)
        Me.DownloadReceiptAsync(UserName, Password, GateID, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is handed to InvokeAsync unchanged. CancelAsync uses it to find this call, and the
    ''' completed arguments carry it back out.
    ''' </summary>
    Public Overloads Sub DownloadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal GateID As Integer, ByVal userState As Object)
        If (Me.DownloadReceiptOperationCompleted Is Nothing) Then
            Me.DownloadReceiptOperationCompleted = AddressOf Me.OnDownloadReceiptOperationCompleted
        End If
        Me.InvokeAsync("DownloadReceipt", New Object() {UserName, Password, GateID}, Me.DownloadReceiptOperationCompleted, userState)
    End Sub
    
    Private Sub OnDownloadReceiptOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached.
        If (Not (Me.DownloadReceiptCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownloadReceiptCompleted(Me, New DownloadReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Uploads send six arguments: credentials, SiteID, GateID, FileType and the image as a string,
    ''' all in the order shown, inside one wrapped request element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadCheck", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UploadCheck(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String) As System.Xml.XmlNode
        ' ImageData travels as a string element, so the caller must encode the image into a string
        ' before calling.
        Dim results() As Object = Me.Invoke("UploadCheck", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    ''' <summary>
    ''' This takes the same six arguments as UploadCheck, followed by the callback and its state
    ''' object.
    ''' </summary>
    Public Function BeginUploadCheck(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UploadCheck", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, callback, asyncState)
    End Function
    
    Public Function EndUploadCheck(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Overloads Sub UploadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String)
        Me.UploadCheckAsync(UserName, Password, SiteID, GateID, FileType, ImageData, Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion delegate is cached, and the six arguments are packed in the same order as in
    ''' the blocking UploadCheck.
    ''' </summary>
    Public Overloads Sub UploadCheckAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal userState As Object)
        If (Me.UploadCheckOperationCompleted Is Nothing) Then
            Me.UploadCheckOperationCompleted = AddressOf Me.OnUploadCheckOperationCompleted
        End If
        Me.InvokeAsync("UploadCheck", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, Me.UploadCheckOperationCompleted, userState)
    End Sub
    
    Private Sub OnUploadCheckOperationCompleted(ByVal arg As Object)
        ' The typed arguments are built only when a handler exists, so nothing is allocated for
        ' unobserved calls.
        If (Not (Me.UploadCheckCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UploadCheckCompleted(Me, New UploadCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same six-argument shape as UploadCheck, under the UploadSignature action and element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadSignature", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UploadSignature(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String) As System.Xml.XmlNode
        ' The argument order must match the parameter list, because Invoke pairs the array entries
        ' with the method parameters by position.
        Dim results() As Object = Me.Invoke("UploadSignature", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Function BeginUploadSignature(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UploadSignature", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, callback, asyncState)
    End Function
    
    Public Function EndUploadSignature(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Overloads Sub UploadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String)
        Me.UploadSignatureAsync(UserName, Password, SiteID, GateID, FileType, ImageData, Nothing)
    End Sub
    
    ''' <summary>
    ''' This works like UploadCheckAsync, with its own cached delegate and its own Completed event.
    ''' </summary>
    Public Overloads Sub UploadSignatureAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal userState As Object)
        If (Me.UploadSignatureOperationCompleted Is Nothing) Then
            Me.UploadSignatureOperationCompleted = AddressOf Me.OnUploadSignatureOperationCompleted
        End If
        Me.InvokeAsync("UploadSignature", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, Me.UploadSignatureOperationCompleted, userState)
    End Sub
    
    Private Sub OnUploadSignatureOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is attached.
        If (Not (Me.UploadSignatureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UploadSignatureCompleted(Me, New UploadSignatureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same six-argument shape as the other uploads, under the UploadReceipt action and element
    ''' name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadReceipt", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UploadReceipt(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String) As System.Xml.XmlNode
        ' Element 0 of the reply is the operation's XmlNode result.
        Dim results() As Object = Me.Invoke("UploadReceipt", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Function BeginUploadReceipt(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UploadReceipt", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, callback, asyncState)
    End Function
    
    Public Function EndUploadReceipt(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Overloads Sub UploadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String)
        Me.UploadReceiptAsync(UserName, Password, SiteID, GateID, FileType, ImageData, Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback is cached on first use, and then the receipt upload starts in the background
    ''' with userState attached.
    ''' </summary>
    Public Overloads Sub UploadReceiptAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GateID As Integer, ByVal FileType As String, ByVal ImageData As String, ByVal userState As Object)
        If (Me.UploadReceiptOperationCompleted Is Nothing) Then
            Me.UploadReceiptOperationCompleted = AddressOf Me.OnUploadReceiptOperationCompleted
        End If
        Me.InvokeAsync("UploadReceipt", New Object() {UserName, Password, SiteID, GateID, FileType, ImageData}, Me.UploadReceiptOperationCompleted, userState)
    End Sub
    
    Private Sub OnUploadReceiptOperationCompleted(ByVal arg As Object)
        ' The completed arguments are wrapped and raised only for attached handlers.
        If (Not (Me.UploadReceiptCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UploadReceiptCompleted(Me, New UploadReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This cancels the pending event-based call that was started with the same userState. That
    ''' call then completes with Cancelled set to True, and reading Result on its arguments throws.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Used by the constructor and the Url setter to decide whether default credentials apply. The
    ''' test counts only the host name localhost, compared without regard to case, on a port of 1024
    ''' or higher.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' A Nothing or String.Empty url returns False without being parsed.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' System.Uri throws UriFormatException for strings that are not absolute URIs, and that
        ' exception reaches the caller of this function.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

''' <summary>
''' Carries the outcome of one DownloadCheckAsync call to DownloadCheckCompleted handlers. The
''' Error, Cancelled and UserState properties come from AsyncCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DownloadCheckCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This holds the array returned by the call, with the returned node at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The constructor is Friend, so only this assembly creates these arguments. The results array
    ''' is kept as given.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Read Error and Cancelled first, because this getter throws when the call failed or was
    ''' cancelled.
    ''' </summary>
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' This throws InvalidOperationException if the call was cancelled, or
            ' TargetInvocationException wrapping Error if the call failed. Otherwise it does
            ' nothing.
            Me.RaiseExceptionIfNecessary
            ' This is reached only after a successful call, and returns the node from element 0.
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

''' <summary>
''' Carries the outcome of one DownloadSignatureAsync call. Result behaves the same way as in
''' DownloadCheckCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DownloadSignatureCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws when the call failed or was cancelled, and otherwise returns the first result as
    ''' XmlNode.
    ''' </summary>
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

''' <summary>
''' Carries the outcome of one DownloadReceiptAsync call to its event handlers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DownloadReceiptCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' Error and cancellation are raised here before any result is read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

''' <summary>
''' Carries the outcome of one UploadCheckAsync call. The server's XmlNode reply sits at index 0 of
''' the results.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UploadCheckCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' A failed or cancelled upload makes this getter throw instead of returning.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

''' <summary>
''' Carries the outcome of one UploadSignatureAsync call to its event handlers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UploadSignatureCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' Check Error or Cancelled before calling this getter, to avoid the exception it
            ' raises in those cases.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

''' <summary>
''' Carries the outcome of one UploadReceiptAsync call to UploadReceiptCompleted handlers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UploadReceiptCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' Same guard as the other Result getters: it throws on error or cancellation and
            ' returns element 0 otherwise.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for DownloadCheckCompleted. The sender is the images instance that ran the
''' call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub DownloadCheckCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadCheckCompletedEventArgs)

''' <summary>
''' Handler signature for DownloadSignatureCompleted, with typed arguments whose Result is an
''' XmlNode.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub DownloadSignatureCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadSignatureCompletedEventArgs)

''' <summary>
''' Handler signature for DownloadReceiptCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub DownloadReceiptCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadReceiptCompletedEventArgs)

''' <summary>
''' Handler signature for UploadCheckCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub UploadCheckCompletedEventHandler(ByVal sender As Object, ByVal e As UploadCheckCompletedEventArgs)

''' <summary>
''' Handler signature for UploadSignatureCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub UploadSignatureCompletedEventHandler(ByVal sender As Object, ByVal e As UploadSignatureCompletedEventArgs)

''' <summary>
''' Handler signature for UploadReceiptCompleted. Like the others, it runs on the synchronization
''' context that was captured when the call started.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub UploadReceiptCompletedEventHandler(ByVal sender As Object, ByVal e As UploadReceiptCompletedEventArgs)
