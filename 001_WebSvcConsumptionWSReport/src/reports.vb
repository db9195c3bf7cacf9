' A SOAP client for a reporting service. It exposes ten remote operations, and each one comes in
' three calling styles: a blocking call, a Begin/End pair and an event-based Async call. All three
' go through the SoapHttpClientProtocol base class, which serializes the argument array into a
' wrapped literal SOAP request and hands back the reply body as an XmlNode. Each Async call
' completes through a SendOrPostCallback that is created on first use, then through a private
' handler that turns the base class's InvokeCompletedEventArgs into an event specific to that
' operation. The constructor reads the endpoint URL from application settings. The shadowed Url
' and UseDefaultCredentials properties share one flag, so default credentials stay on only while
' the endpoint is a local one, unless the caller has chosen a setting.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' WebServiceBinding names the SOAP binding and namespace these calls use. DebuggerStepThrough
''' makes the debugger step over this class's members instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="reportsSoap", [Namespace]:="http://tempuri.org/TransGateway/Reports")>  _
Public Class reports
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds the cached completion delegate for GetTransactionDetailsAsync. It stays Nothing until
    ''' the first Async call creates it, and every later call on this instance reuses it. The nine
    ''' fields after it follow the same rule for their own operations.
    ''' </summary>
    Private GetTransactionDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetOpenAuthsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetOpenBatchOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFTGminiStatementOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetBatchHistoryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetBatchHistory2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetBatchSummaryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetClosedBatchTransactionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SearchTransactionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDailySummaryOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once the credential choice counts as deliberate, either set through
    ''' UseDefaultCredentials or fixed by the constructor for a non-local endpoint. While it is
    ''' False, the Url setter may switch default credentials off when the endpoint leaves localhost.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        ' Assigning through Me.Url runs the shadowed setter rather than the base property, so the
        ' credential rules below already apply to this first assignment.
        Me.Url = Global.WebSvcConsumption.WSReport.My.MySettings.Default.Exerciser_WSReport_Reports
        ' Example: a localhost URL on port 8080 counts as local (8080 is at least 1024), so
        ' default credentials are turned on. A remote host, or localhost on the default http port
        ' 80, takes the Else branch.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Setting the shadowed property also sets the explicit flag to True. That is why the
            ' next line must follow it: it resets the flag to False. With the two lines swapped,
            ' the flag would stay True and the Url setter could never turn these credentials off
            ' again.
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' A non-local endpoint counts as an explicit credential choice, so later Url changes
            ' leave UseDefaultCredentials at whatever the base class holds.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows, not Overrides: this logic runs only when the object is used through the reports
    ''' type. Code that holds a SoapHttpClientProtocol reference writes the base property directly
    ''' and skips the credential check.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Default credentials are dropped in one case only: the old URL was local, no explicit
            ' choice was made, and the new URL is not local. Moving from localhost:8080 to a
            ' remote host turns them off, while local-to-local or remote-to-local changes leave
            ' them alone. Because AndAlso short-circuits, the new value is parsed as a Uri only
            ' when the first two tests pass, so a malformed value can throw here before MyBase.Url
            ' changes.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' This writes MyBase directly so the explicit flag stays False. Going through
                ' Me.UseDefaultCredentials would set the flag.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any write through this property, True or False, marks the choice as explicit. That turns off
    ''' the automatic switch-off in the Url setter for the rest of this instance's life.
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
    
    '''<remarks/>
    Public Event GetTransactionDetailsCompleted As GetTransactionDetailsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetOpenAuthsCompleted As GetOpenAuthsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetOpenBatchCompleted As GetOpenBatchCompletedEventHandler
    
    '''<remarks/>
    Public Event GetFTGminiStatementCompleted As GetFTGminiStatementCompletedEventHandler
    
    '''<remarks/>
    Public Event GetBatchHistoryCompleted As GetBatchHistoryCompletedEventHandler
    
    '''<remarks/>
    Public Event GetBatchHistory2Completed As GetBatchHistory2CompletedEventHandler
    
    '''<remarks/>
    Public Event GetBatchSummaryCompleted As GetBatchSummaryCompletedEventHandler
    
    '''<remarks/>
    Public Event GetClosedBatchTransactionsCompleted As GetClosedBatchTransactionsCompletedEventHandler
    
    '''<remarks/>
    Public Event SearchTransactionsCompleted As SearchTransactionsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetDailySummaryCompleted As GetDailySummaryCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetTransactionDetails", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTransactionDetails(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer) As System.Xml.XmlNode
        ' Invoke finds this operation by the name string, maps the array elements by position onto
        ' the method's parameters, sends the request and blocks until the reply or a fault
        ' arrives. A SOAP fault surfaces as a SoapException. The array order must match the
        ' signature order.
        Dim results() As Object = Me.Invoke("GetTransactionDetails", New Object() {Username, Password, GatewayID})
        ' Element 0 of the results holds the return value, and it is the only element because this
        ' operation has no ByRef parameters. CType casts the deserialized reply body to XmlNode.
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetTransactionDetails(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same request without blocking. The callback runs when the call ends, and
        ' asyncState rides along on the returned IAsyncResult for the caller's own use.
        Return Me.BeginInvoke("GetTransactionDetails", New Object() {Username, Password, GatewayID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetTransactionDetails(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        ' EndInvoke waits if the call is still running and rethrows any error it met. It must
        ' receive the IAsyncResult that BeginGetTransactionDetails returned on this instance.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTransactionDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer)
        ' Overload without user state. The result arrives through GetTransactionDetailsCompleted
        ' with UserState set to Nothing.
        Me.GetTransactionDetailsAsync(Username, Password, GatewayID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTransactionDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal userState As Object)
        ' The delegate is built once and then reused, so every GetTransactionDetailsAsync call on
        ' this instance completes through the same private handler.
        If (Me.GetTransactionDetailsOperationCompleted Is Nothing) Then
            Me.GetTransactionDetailsOperationCompleted = AddressOf Me.OnGetTransactionDetailsOperationCompleted
        End If
        ' InvokeAsync returns at once. The base class later passes an InvokeCompletedEventArgs to
        ' the callback, and userState is the token CancelAsync uses to find this particular call.
        Me.InvokeAsync("GetTransactionDetails", New Object() {Username, Password, GatewayID}, Me.GetTransactionDetailsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion data typed as Object. The cast below relies on InvokeAsync always
    ''' supplying an InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnGetTransactionDetailsOperationCompleted(ByVal arg As Object)
        ' GetTransactionDetailsCompletedEvent is the hidden delegate field VB creates for the
        ' event. When no handler is attached, nothing is raised and the result, including any
        ' error, reaches no one.
        If (Not (Me.GetTransactionDetailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState pass through unchanged, so a handler can
            ' test Error and Cancelled before it touches the result.
            RaiseEvent GetTransactionDetailsCompleted(Me, New GetTransactionDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetOpenAuths", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOpenAuths(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Xml.XmlNode
        ' StartDate and EndDate are Date values here, so the serializer writes them as XML
        ' dateTime text. The batch and summary operations below take dates as String and send
        ' whatever text the caller passes.
        Dim results() As Object = Me.Invoke("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate})
        ' As with every operation here, index 0 is the returned XmlNode.
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetOpenAuths(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five arguments in the same order as the blocking call, followed by the standard
        ' callback and state pair.
        Return Me.BeginInvoke("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetOpenAuths(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        ' Rethrows any error from the call started by BeginGetOpenAuths.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetOpenAuthsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
        Me.GetOpenAuthsAsync(UserName, Password, SiteID, StartDate, EndDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetOpenAuthsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
        ' GetOpenAuthsOperationCompleted is created on the first Async call and shared by all
        ' later ones.
        If (Me.GetOpenAuthsOperationCompleted Is Nothing) Then
            Me.GetOpenAuthsOperationCompleted = AddressOf Me.OnGetOpenAuthsOperationCompleted
        End If
        ' The array must list the five values in signature order for the reply to match the
        ' request the service expects.
        Me.InvokeAsync("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetOpenAuthsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetOpenAuthsOperationCompleted(ByVal arg As Object)
        ' With no subscriber to GetOpenAuthsCompleted, the completed call is discarded.
        If (Not (Me.GetOpenAuthsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetOpenAuthsCompleted(Me, New GetOpenAuthsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetOpenBatch", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOpenBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer) As System.Xml.XmlNode
        ' Three arguments only: credentials and SiteID. No date range is sent.
        Dim results() As Object = Me.Invoke("GetOpenBatch", New Object() {UserName, Password, SiteID})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetOpenBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The result is read later through EndGetOpenBatch with the IAsyncResult returned here.
        Return Me.BeginInvoke("GetOpenBatch", New Object() {UserName, Password, SiteID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetOpenBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetOpenBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer)
        Me.GetOpenBatchAsync(UserName, Password, SiteID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetOpenBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal userState As Object)
        ' Creates the shared completion delegate on first use, as the other operations do.
        If (Me.GetOpenBatchOperationCompleted Is Nothing) Then
            Me.GetOpenBatchOperationCompleted = AddressOf Me.OnGetOpenBatchOperationCompleted
        End If
        ' userState lets CancelAsync target this call while it is still pending.
        Me.InvokeAsync("GetOpenBatch", New Object() {UserName, Password, SiteID}, Me.GetOpenBatchOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetOpenBatchOperationCompleted(ByVal arg As Object)
        ' Raises GetOpenBatchCompleted only when a handler is attached.
        If (Not (Me.GetOpenBatchCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetOpenBatchCompleted(Me, New GetOpenBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetFTGminiStatement", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFTGminiStatement(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String) As System.Xml.XmlNode
        ' Seven arguments in signature order. PriceID sits between SiteID and CardNumber, so
        ' swapping positions in the array would send values under the wrong element names.
        Dim results() As Object = Me.Invoke("GetFTGminiStatement", New Object() {UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetFTGminiStatement(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Carries the same card fields as the blocking call. callback and asyncState are not sent
        ' to the service.
        Return Me.BeginInvoke("GetFTGminiStatement", New Object() {UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetFTGminiStatement(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetFTGminiStatementAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String)
        ' Forwards with Nothing as the user state.
        Me.GetFTGminiStatementAsync(UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetFTGminiStatementAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String, ByVal userState As Object)
        ' Delegate creation is deferred until the first GetFTGminiStatementAsync call.
        If (Me.GetFTGminiStatementOperationCompleted Is Nothing) Then
            Me.GetFTGminiStatementOperationCompleted = AddressOf Me.OnGetFTGminiStatementOperationCompleted
        End If
        Me.InvokeAsync("GetFTGminiStatement", New Object() {UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode}, Me.GetFTGminiStatementOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFTGminiStatementOperationCompleted(ByVal arg As Object)
        ' Checks the event's backing field before building the event args, so nothing is allocated
        ' when no one listens.
        If (Not (Me.GetFTGminiStatementCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFTGminiStatementCompleted(Me, New GetFTGminiStatementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetBatchHistory", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetBatchHistory(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
        ' Dates travel as strings. Their format is left to the caller and is not checked before
        ' sending.
        Dim results() As Object = Me.Invoke("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetBatchHistory(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin variant of GetBatchHistory. Pair it with EndGetBatchHistory.
        Return Me.BeginInvoke("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetBatchHistory(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetBatchHistoryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
        Me.GetBatchHistoryAsync(UserName, Password, SiteID, StartDate, EndDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetBatchHistoryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
        ' The shared completion delegate is created once per instance.
        If (Me.GetBatchHistoryOperationCompleted Is Nothing) Then
            Me.GetBatchHistoryOperationCompleted = AddressOf Me.OnGetBatchHistoryOperationCompleted
        End If
        Me.InvokeAsync("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetBatchHistoryOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetBatchHistoryOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetBatchHistoryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetBatchHistoryCompleted(Me, New GetBatchHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetBatchHistory2", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetBatchHistory2(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
        ' The argument list matches GetBatchHistory exactly. The two differ only in the operation
        ' name passed to Invoke and the SOAP action in the attribute.
        Dim results() As Object = Me.Invoke("GetBatchHistory2", New Object() {UserName, Password, SiteID, StartDate, EndDate})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetBatchHistory2(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Name string and argument order must stay in step with the SoapDocumentMethod attribute
        ' above GetBatchHistory2.
        Return Me.BeginInvoke("GetBatchHistory2", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetBatchHistory2(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetBatchHistory2Async(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
        Me.GetBatchHistory2Async(UserName, Password, SiteID, StartDate, EndDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetBatchHistory2Async(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
        ' Uses its own delegate field, separate from GetBatchHistory's, so the two operations
        ' raise separate events.
        If (Me.GetBatchHistory2OperationCompleted Is Nothing) Then
            Me.GetBatchHistory2OperationCompleted = AddressOf Me.OnGetBatchHistory2OperationCompleted
        End If
        Me.InvokeAsync("GetBatchHistory2", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetBatchHistory2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetBatchHistory2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetBatchHistory2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetBatchHistory2Completed(Me, New GetBatchHistory2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetBatchSummary", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetBatchSummary(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
        ' Same five-argument shape as the batch history calls, sent under the GetBatchSummary
        ' action.
        Dim results() As Object = Me.Invoke("GetBatchSummary", New Object() {UserName, Password, SiteID, StartDate, EndDate})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetBatchSummary(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Asynchronous start for GetBatchSummary. Completion is observed through callback or
        ' EndGetBatchSummary.
        Return Me.BeginInvoke("GetBatchSummary", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetBatchSummary(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetBatchSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
        Me.GetBatchSummaryAsync(UserName, Password, SiteID, StartDate, EndDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetBatchSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
        ' Created lazily, like the other operation delegates.
        If (Me.GetBatchSummaryOperationCompleted Is Nothing) Then
            Me.GetBatchSummaryOperationCompleted = AddressOf Me.OnGetBatchSummaryOperationCompleted
        End If
        Me.InvokeAsync("GetBatchSummary", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetBatchSummaryOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetBatchSummaryOperationCompleted(ByVal arg As Object)
        ' Skips event construction entirely when GetBatchSummaryCompleted has no subscribers.
        If (Not (Me.GetBatchSummaryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetBatchSummaryCompleted(Me, New GetBatchSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetClosedBatchTransactions", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClosedBatchTransactions(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer) As System.Xml.XmlNode
        ' BatchID is sent as an integer after SiteID. Both are plain Integer values with no range
        ' check.
        Dim results() As Object = Me.Invoke("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetClosedBatchTransactions(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Four service arguments plus callback and state.
        Return Me.BeginInvoke("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetClosedBatchTransactions(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetClosedBatchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer)
        Me.GetClosedBatchTransactionsAsync(UserName, Password, SiteID, BatchID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetClosedBatchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer, ByVal userState As Object)
        ' The completion delegate is reused across calls on this instance.
        If (Me.GetClosedBatchTransactionsOperationCompleted Is Nothing) Then
            Me.GetClosedBatchTransactionsOperationCompleted = AddressOf Me.OnGetClosedBatchTransactionsOperationCompleted
        End If
        Me.InvokeAsync("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID}, Me.GetClosedBatchTransactionsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetClosedBatchTransactionsOperationCompleted(ByVal arg As Object)
        ' Raises GetClosedBatchTransactionsCompleted with the results of the finished call.
        If (Not (Me.GetClosedBatchTransactionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClosedBatchTransactionsCompleted(Me, New GetClosedBatchTransactionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/SearchTransactions", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SearchTransactions(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String) As System.Xml.XmlNode
        ' RecordCountOnly and MaxRecords go out as a Boolean and an Integer. SearchXML is a plain
        ' string, so any markup in it is escaped as text inside its element rather than embedded
        ' as XML.
        Dim results() As Object = Me.Invoke("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginSearchTransactions(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order here must match SearchTransactions, the blocking call.
        Return Me.BeginInvoke("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndSearchTransactions(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub SearchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String)
        ' Forwards with Nothing as the user state.
        Me.SearchTransactionsAsync(UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub SearchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String, ByVal userState As Object)
        ' The delegate is built on the first SearchTransactionsAsync call only.
        If (Me.SearchTransactionsOperationCompleted Is Nothing) Then
            Me.SearchTransactionsOperationCompleted = AddressOf Me.OnSearchTransactionsOperationCompleted
        End If
        Me.InvokeAsync("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML}, Me.SearchTransactionsOperationCompleted, userState)
    End Sub
    
    Private Sub OnSearchTransactionsOperationCompleted(ByVal arg As Object)
        ' Raises SearchTransactionsCompleted only when a handler exists.
        If (Not (Me.SearchTransactionsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SearchTransactionsCompleted(Me, New SearchTransactionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetDailySummary", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDailySummary(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
        ' Eight arguments: credentials, then four integer IDs in the order MetaBankID, BankID,
        ' ClientID, SiteID, then the two date strings. The positions must follow the signature
        ' exactly.
        Dim results() As Object = Me.Invoke("GetDailySummary", New Object() {UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Function BeginGetDailySummary(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin variant carrying the same eight values.
        Return Me.BeginInvoke("GetDailySummary", New Object() {UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndGetDailySummary(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDailySummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
        ' Passes Nothing as the user state to the full overload.
        Me.GetDailySummaryAsync(UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDailySummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
        ' Shared completion delegate for GetDailySummaryAsync, created on first use.
        If (Me.GetDailySummaryOperationCompleted Is Nothing) Then
            Me.GetDailySummaryOperationCompleted = AddressOf Me.OnGetDailySummaryOperationCompleted
        End If
        Me.InvokeAsync("GetDailySummary", New Object() {UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate}, Me.GetDailySummaryOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDailySummaryOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the GetDailySummary result is dropped.
        If (Not (Me.GetDailySummaryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDailySummaryCompleted(Me, New GetDailySummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Forwards to the base class, which cancels the pending Async call started with this same
        ' userState object. The matching Completed event then reports Cancelled.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' A URL counts as local only when its host is localhost, in any letter case, and its port is
    ''' 1024 or higher. The constructor and the Url setter both rely on this test.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Returns False for Nothing and for the String.Empty instance before any Uri parsing.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' New Uri throws UriFormatException for a relative or malformed string. The exception is
        ' not caught here, so it reaches whoever called the constructor or set Url.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
