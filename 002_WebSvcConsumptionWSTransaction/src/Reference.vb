' A SOAP client for a transaction gateway with three operations: posting raw HTTP-style data,
' posting XML with account and product details, and closing a batch. Each operation can be called
' in three ways: a blocking call, a Begin/End pair, or an Async method whose result is raised as a
' Completed event carrying a typed event-args object. The constructor reads the endpoint from
' application settings. A flag shared by the Url and UseDefaultCredentials properties decides
' whether default credentials, switched on for a localhost endpoint, are dropped when the Url
' later moves to a remote host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding attribute ties every SoapDocumentMethod below to the same SOAP namespace, so request
''' element names must match the service's WSDL.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="transactSoap", [Namespace]:="http://tempuri.org/TransGateway/Transact")>  _
Public Class transact
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these three callback fields is created lazily on the first Async call for its
    ''' operation and then reused for every later call.
    ''' </summary>
    Private PostHTTPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private PostXMLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CloseBatchOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once a caller, or the constructor for a non-local endpoint, has decided the credential
    ''' setting; the Url setter only overrides credentials while this is False.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        ' The base constructor runs first so the protocol's own defaults exist before the Url and
        ' credentials are set here.
        MyBase.New
        ' The endpoint comes from the MySettings default instance, so changing the configured
        ' setting redirects the client without touching this class.
        Me.Url = Global.WebSvcConsumption.WSTransaction.My.MySettings.Default.Exerciser_WSTransaction_Transact
        ' For a localhost endpoint on port 1024 or higher, default Windows credentials are turned
        ' on.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For any other endpoint, the credential setting is treated as already decided and is
            ' never changed automatically by the Url setter.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the base Url, so only code typed as this class gets the credential-reset logic; code
    ''' holding a base-class reference bypasses it.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Default credentials are cleared only when all three conditions hold. Example: the
            ' client starts on a localhost endpoint on port 8080 with the flag False, and Url is
            ' then set to a remote host; MyBase.UseDefaultCredentials becomes False before the new
            ' Url is stored.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadowed so that every explicit assignment also records that the caller has made the
    ''' credential choice.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            ' After this, later Url changes never alter the credential setting, whatever host they
            ' point to.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event PostHTTPCompleted As PostHTTPCompletedEventHandler
    
    '''<remarks/>
    Public Event PostXMLCompleted As PostXMLCompletedEventHandler
    
    '''<remarks/>
    Public Event CloseBatchCompleted As CloseBatchCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Transact/PostHTTP", RequestNamespace:="http://tempuri.org/TransGateway/Transact", ResponseNamespace:="http://tempuri.org/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PostHTTP(ByVal postdata As String) As String
        ' Invoke sends the call as a blocking request; the name must match a method carrying the
        ' SoapDocumentMethod attribute, and element 0 of the returned array is the response value.
        Dim results() As Object = Me.Invoke("PostHTTP", New Object() {postdata})
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginPostHTTP(ByVal postdata As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the call without blocking; the callback and asyncState are handed through, and
        ' the result must be collected with EndPostHTTP.
        Return Me.BeginInvoke("PostHTTP", New Object() {postdata}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndPostHTTP(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits for the call if it is still running and rethrows any SOAP or transport
        ' error from it.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub PostHTTPAsync(ByVal postdata As String)
        ' Passes Nothing as userState, so this call cannot be singled out later by CancelAsync.
        Me.PostHTTPAsync(postdata, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub PostHTTPAsync(ByVal postdata As String, ByVal userState As Object)
        ' The delegate is built only once and reused, so repeated calls do not create a new
        ' callback each time.
        If (Me.PostHTTPOperationCompleted Is Nothing) Then
            Me.PostHTTPOperationCompleted = AddressOf Me.OnPostHTTPOperationCompleted
        End If
        ' Completion is routed through OnPostHTTPOperationCompleted, which raises the
        ' PostHTTPCompleted event; handlers can tell concurrent calls apart by userState.
        Me.InvokeAsync("PostHTTP", New Object() {postdata}, Me.PostHTTPOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs that InvokeAsync passes as an Object and repackages it
    ''' into typed event args.
    ''' </summary>
    Private Sub OnPostHTTPOperationCompleted(ByVal arg As Object)
        ' PostHTTPCompletedEvent is the backing delegate of the event; with no subscribers the
        ' result is silently dropped.
        If (Not (Me.PostHTTPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent PostHTTPCompleted(Me, New PostHTTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Transact/PostXML", RequestNamespace:="http://tempuri.org/TransGateway/Transact", ResponseNamespace:="http://tempuri.org/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String) As System.Xml.XmlNode
        ' The eight arguments are sent in this exact order as the parameters of the wrapped
        ' request, and the response element is returned as an XmlNode for the caller to read.
        Dim results() As Object = Me.Invoke("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginPostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same argument order as PostXML; collect the result with EndPostXML on the
        ' returned IAsyncResult.
        Return Me.BeginInvoke("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndPostXML(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        ' Rethrows any error from the call; a response of a type other than XmlNode makes the
        ' CType cast fail.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub PostXMLAsync(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String)
        ' Uses a Nothing userState, so this call cannot be singled out later by CancelAsync.
        Me.PostXMLAsync(clientid, siteid, priceid, password, ver, product, key, XMLData, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub PostXMLAsync(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String, ByVal userState As Object)
        ' The callback is created on first use and shared by all later PostXMLAsync calls.
        If (Me.PostXMLOperationCompleted Is Nothing) Then
            Me.PostXMLOperationCompleted = AddressOf Me.OnPostXMLOperationCompleted
        End If
        Me.InvokeAsync("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData}, Me.PostXMLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises PostXMLCompleted only when a handler is attached; errors and cancellation travel
    ''' inside the event args instead of being thrown here.
    ''' </summary>
    Private Sub OnPostXMLOperationCompleted(ByVal arg As Object)
        If (Not (Me.PostXMLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent PostXMLCompleted(Me, New PostXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Transact/CloseBatch", RequestNamespace:="http://tempuri.org/TransGateway/Transact", ResponseNamespace:="http://tempuri.org/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String) As System.Xml.XmlNode
        ' Sends the user name, password, site and batch number as one wrapped request and returns
        ' the XmlNode from element 0 of the response array.
        Dim results() As Object = Me.Invoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginCloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair each call with EndCloseBatch on the returned IAsyncResult to get the result or the
        ' error.
        Return Me.BeginInvoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCloseBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        ' Blocks until the call ends if it has not finished yet, then casts the single response
        ' value to XmlNode.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CloseBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String)
        ' Delegates with a Nothing userState, so this call cannot be cancelled on its own.
        Me.CloseBatchAsync(UserName, Password, SiteID, BatchNumber, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CloseBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String, ByVal userState As Object)
        ' Lazily creates the callback shared by every CloseBatchAsync call on this instance.
        If (Me.CloseBatchOperationCompleted Is Nothing) Then
            Me.CloseBatchOperationCompleted = AddressOf Me.OnCloseBatchOperationCompleted
        End If
        Me.InvokeAsync("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber}, Me.CloseBatchOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds CloseBatchCompletedEventArgs from the raw completion arguments and raises the event
    ''' when someone is listening.
    ''' </summary>
    Private Sub OnCloseBatchOperationCompleted(ByVal arg As Object)
        If (Not (Me.CloseBatchCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CloseBatchCompleted(Me, New CloseBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancels the pending Async call started with a matching userState object, which reaches
        ' its handler with Cancelled set.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides whether a Url points at a localhost service on a port of 1024 or higher.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' A Nothing url, or one that is the String.Empty reference, returns False before any Uri
        ' is built.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' The Uri constructor throws UriFormatException for relative or malformed strings, so such
        ' a Url makes the constructor or the Url setter fail.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Both conditions must hold. Example: a localhost Url on port 8080 returns True, while a
        ' localhost Url on port 80 or a remote host on port 8080 returns False.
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
Public Class PostHTTPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the raw response array; only element 0 is read, through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The error, cancelled flag and userState go to the base class, which is what
    ''' RaiseExceptionIfNecessary checks.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws if the call failed or was cancelled, so read Error or Cancelled first to
            ' avoid exceptions in the handler.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PostXMLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw response array whose first element is the XmlNode returned by PostXML.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' Throws for a failed or cancelled call before the cast, so Result is only safe to
            ' read on success.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CloseBatchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw response array whose first element is the XmlNode returned by CloseBatch.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Xml.XmlNode
        Get
            ' Rethrows the call's error, or reports cancellation, before returning the XmlNode.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Xml.XmlNode)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub PostHTTPCompletedEventHandler(ByVal sender As Object, ByVal e As PostHTTPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub PostXMLCompletedEventHandler(ByVal sender As Object, ByVal e As PostXMLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub CloseBatchCompletedEventHandler(ByVal sender As Object, ByVal e As CloseBatchCompletedEventArgs)
