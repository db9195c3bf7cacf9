' Client proxy for a SOAP transaction service, exposing three operations, PostHTTP, PostXML and
' CloseBatch, each in three calling styles. The plain method blocks on Invoke, the Begin/End pair
' wraps BeginInvoke and EndInvoke, and the Async overloads start InvokeAsync with a lazily cached
' SendOrPostCallback whose handler turns the completion into a typed event. The endpoint comes
' from application settings. The shadowed Url and UseDefaultCredentials properties share a flag
' recording whether the caller chose the credentials, so moving off a localhost endpoint drops
' default credentials only when they were set automatically.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSTransaction
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and XML namespace that each operation's
    ''' SoapDocumentMethod attribute also uses for its action and its request and response elements.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="transactSoap", [Namespace]:="http://tempuri.org/TransGateway/Transact")>  _
    Public Class transact
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the handler that InvokeAsync calls when a PostHTTPAsync request finishes; Nothing
        ''' until the first such call.
        ''' </summary>
        Private PostHTTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PostXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CloseBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has set UseDefaultCredentials, or when the constructor's URL is not
        ''' a local endpoint; while False, the Url setter may switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Reads the endpoint address from application settings, so changing that setting
            ' redirects every new instance.
            Me.Url = My.MySettings.Default.Exerciser_WSTransaction_Transact
            ' Example: host localhost on port 8080 turns default credentials on; a remote host on
            ' port 80 takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the line above: assigning through the shadowed UseDefaultCredentials
                ' sets the flag to True, and this resets it so the credentials count as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local URL the flag is forced True, so later Url changes never alter
                ' UseDefaultCredentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than overrides, so the credential rule below applies only when the
        ''' instance is used through this class's type, not through a base-class reference.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Checks the current base Url before it is replaced, so the order matters.
                ' Example: base host localhost on port 8080, flag False, new value on a remote
                ' host gives True, True, True, and default credentials are switched off; had the
                ' caller set UseDefaultCredentials, they would be kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, bypassing the shadowed setter, so the
                    ' flag is not marked as explicitly set.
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
                ' Any assignment, even of the current value, marks the credentials as chosen by
                ' the caller, after which the Url setter leaves them alone.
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
            ' Blocks until the reply arrives; the argument array must list values in the
            ' operation's parameter order, and element 0 of the returned array is its return
            ' value. A SOAP fault surfaces as a SoapException from Invoke.
            Dim results() As Object = Me.Invoke("PostHTTP", New Object() {postdata})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginPostHTTP(ByVal postdata As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the call without blocking and returns the handle that EndPostHTTP needs;
            ' callback runs when the reply arrives, with asyncState available through that handle.
            Return Me.BeginInvoke("PostHTTP", New Object() {postdata}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPostHTTP(ByVal asyncResult As System.IAsyncResult) As String
            ' Must be given the handle from BeginPostHTTP; errors from the call are thrown here
            ' rather than in BeginPostHTTP.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PostHTTPAsync(ByVal postdata As String)
            ' Passes Nothing as the user state, so the completion event's UserState is Nothing.
            Me.PostHTTPAsync(postdata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PostHTTPAsync(ByVal postdata As String, ByVal userState As Object)
            ' Checked on every call so the delegate is built only once per instance.
            If (Me.PostHTTPOperationCompleted Is Nothing) Then
                Me.PostHTTPOperationCompleted = AddressOf Me.OnPostHTTPOperationCompleted
            End If
            ' Returns at once; on completion the base class invokes the callback with an
            ' InvokeCompletedEventArgs, posted to the synchronization context that was current
            ' when this method was called, such as a UI thread.
            Me.InvokeAsync("PostHTTP", New Object() {postdata}, Me.PostHTTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnPostHTTPOperationCompleted(ByVal arg As Object)
            ' PostHTTPCompletedEvent is the hidden backing field VB creates for the event; when no
            ' handler is attached, the completion, including any error, is dropped without raising
            ' anything.
            If (Not (Me.PostHTTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw results, error, cancel flag and user state into a
                ' PostHTTPCompletedEventArgs whose Result yields the returned string.
                RaiseEvent PostHTTPCompleted(Me, New PostHTTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Transact/PostXML", RequestNamespace:="http://tempuri.org/TransGateway/Transact", ResponseNamespace:="http://tempuri.org/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String) As System.Xml.XmlNode
            ' Eight values in the exact order of the parameters; clientid, siteid and priceid are
            ' boxed Integers, and the reply's first element is an XmlNode.
            Dim results() As Object = Me.Invoke("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginPostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPostXML(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' With Option Strict Off, a reply element of another type throws InvalidCastException
            ' here at run time.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PostXMLAsync(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String)
            Me.PostXMLAsync(clientid, siteid, priceid, password, ver, product, key, XMLData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PostXMLAsync(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String, ByVal userState As Object)
            If (Me.PostXMLOperationCompleted Is Nothing) Then
                Me.PostXMLOperationCompleted = AddressOf Me.OnPostXMLOperationCompleted
            End If
            Me.InvokeAsync("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData}, Me.PostXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnPostXMLOperationCompleted(ByVal arg As Object)
            ' Same guard as for PostHTTP: without a PostXMLCompleted handler the result is
            ' discarded.
            If (Not (Me.PostXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PostXMLCompleted(Me, New PostXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Transact/CloseBatch", RequestNamespace:="http://tempuri.org/TransGateway/Transact", ResponseNamespace:="http://tempuri.org/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String) As System.Xml.XmlNode
            ' Four values in the order UserName, Password, SiteID, BatchNumber; SiteID is sent as
            ' a number while BatchNumber stays a string.
            Dim results() As Object = Me.Invoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginCloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCloseBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CloseBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String)
            Me.CloseBatchAsync(UserName, Password, SiteID, BatchNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CloseBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String, ByVal userState As Object)
            If (Me.CloseBatchOperationCompleted Is Nothing) Then
                Me.CloseBatchOperationCompleted = AddressOf Me.OnCloseBatchOperationCompleted
            End If
            ' The shared CloseBatchOperationCompleted delegate routes the completion to
            ' OnCloseBatchOperationCompleted below.
            Me.InvokeAsync("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber}, Me.CloseBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnCloseBatchOperationCompleted(ByVal arg As Object)
            ' Skips raising when there are no subscribers; the cast below expects the base class
            ' to hand over an InvokeCompletedEventArgs.
            If (Not (Me.CloseBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CloseBatchCompleted(Me, New CloseBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending asynchronous call started with
            ' this same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for an absolute URI whose host is localhost, in any letter case, on port 1024
        ''' or higher; the result decides whether default credentials are set automatically.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance, returns False before parsing; other text that
            ' is not an absolute URI makes the Uri constructor throw UriFormatException.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Delegate Sub PostHTTPCompletedEventHandler(ByVal sender As Object, ByVal e As PostHTTPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PostHTTPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built by OnPostHTTPOperationCompleted from the fields of the InvokeCompletedEventArgs it
        ''' receives.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the other wrappers here, Result is a String, matching PostHTTP's return
                ' type; a failed or cancelled call throws on read instead of returning.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Delegate Sub PostXMLCompletedEventHandler(ByVal sender As Object, ByVal e As PostXMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PostXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws when Error is set or the call was cancelled, so handlers should check
                ' those first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Delegate Sub CloseBatchCompletedEventHandler(ByVal sender As Object, ByVal e As CloseBatchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CloseBatchCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing reply element comes back as Nothing rather than failing the cast.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
End Namespace
