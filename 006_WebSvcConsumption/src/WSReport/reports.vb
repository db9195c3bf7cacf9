' Provides a SOAP client for a reporting web service, with ten remote operations. Each operation
' can be called three ways: as a blocking call, as a Begin/End pair built on IAsyncResult, or as
' an Async overload whose result arrives as an event. All three forms pass the operation name and
' a positional object array to the inherited Invoke, BeginInvoke or InvokeAsync. These build the
' request from the method's SoapDocumentMethod attribute and return the response values as an
' object array, whose first element is cast to XmlNode. The constructor, the shadowed Url and
' UseDefaultCredentials properties, and one private flag together decide when default credentials
' go with requests to a localhost endpoint.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml

Namespace WSReport
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="reportsSoap", [Namespace]:="http://tempuri.org/TransGateway/Reports")>  _
    Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion delegate for the event-based GetTransactionDetails call. It stays
        ''' Nothing until the first GetTransactionDetailsAsync call creates it. After that, every
        ''' InvokeAsync for this operation gets the same delegate, so no new delegate is allocated
        ''' per call.
        ''' </summary>
        Private GetTransactionDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetOpenAuthsAsync. It is created lazily on first use and then
        ''' reused, like the other OperationCompleted fields.
        ''' </summary>
        Private GetOpenAuthsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetOpenBatchAsync, created on its first call and kept for the
        ''' life of the proxy.
        ''' </summary>
        Private GetOpenBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetFTGminiStatementAsync. It is Nothing until that method first
        ''' runs.
        ''' </summary>
        Private GetFTGminiStatementOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetBatchHistoryAsync. It is separate from the GetBatchHistory2
        ''' field, so the two operations raise separate events.
        ''' </summary>
        Private GetBatchHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetBatchHistory2Async, lazily assigned.
        ''' </summary>
        Private GetBatchHistory2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetBatchSummaryAsync, lazily assigned.
        ''' </summary>
        Private GetBatchSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetClosedBatchTransactionsAsync, lazily assigned.
        ''' </summary>
        Private GetClosedBatchTransactionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for SearchTransactionsAsync, lazily assigned.
        ''' </summary>
        Private SearchTransactionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for GetDailySummaryAsync, lazily assigned.
        ''' </summary>
        Private GetDailySummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice counts as deliberate: set through the shadowed
        ''' UseDefaultCredentials, or fixed by the constructor for a non-local endpoint. False only
        ''' when the constructor switched credentials on automatically for a local endpoint. The Url
        ''' setter may switch them off again only while this is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run first so the inherited Url and credential properties
            ' exist before they are assigned below.
            MyBase.New
            ' The endpoint comes from the application's settings. Assigning through Me.Url goes
            ' through the shadowed setter rather than straight to the base property.
            Me.Url = My.MySettings.Default.Exerciser_WSReport_Reports
            ' Example: a settings URL on host localhost with port 8080 passes the check, because
            ' 8080 is at least 1024, so default credentials are switched on. A URL on any other
            ' host skips to the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the shadowed property sets the flag to True as a side effect. The
                ' next line must therefore come after this one to put the flag back to False. In
                ' the reverse order the flag would end up True, and a later switch to a remote Url
                ' would keep sending default credentials.
                Me.UseDefaultCredentials = true
                ' A False flag marks the credentials as automatic, which lets the Url setter
                ' withdraw them if the endpoint later leaves localhost.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the credentials are left at the base default. The flag
                ' is still set to True, so later Url changes never touch UseDefaultCredentials
                ' automatically, not even a move onto localhost.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the inherited Url, so the extra credential logic runs only when the property is
        ''' reached through a reference typed as this class. Through a base-typed reference, the
        ''' base property is used directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base property; no state of its own is kept.
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. The current URL is local, the caller never chose
                ' credentials, and the new URL is not local. Example: moving from localhost:8080
                ' to a remote host clears the credentials. Moving from localhost:8080 to
                ' localhost:9090 keeps them, because the new URL is still local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, not the shadowed one, so the flag stays
                    ' False and this remains an automatic change.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the check, because the check reads the old
                ' value from MyBase.Url. Assigning first would compare the new URL with itself.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the inherited property so that any assignment made through this class, True or
        ''' False, is recorded as the caller's own choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reports the base value, which may have been set automatically by the
                ' constructor.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value is applied first and the flag recorded second. From then on, the Url
                ' setter no longer overrides this choice.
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
            ' Blocking call. Invoke serializes the array against this method's parameters by
            ' position, so the order must match the signature: Username, Password, then GatewayID.
            ' It waits for the response. A SOAP fault from the service is raised here as an
            ' exception.
            Dim results() As Object = Me.Invoke("GetTransactionDetails", New Object() {Username, Password, GatewayID})
            ' The first response value is the wrapped return element. Casting it to XmlNode hands
            ' the caller the raw XML fragment without further parsing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetTransactionDetails(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The returned IAsyncResult must later go to
            ' EndGetTransactionDetails, which is where the result and any error surface. The
            ' callback and asyncState are passed through unchanged.
            Return Me.BeginInvoke("GetTransactionDetails", New Object() {Username, Password, GatewayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetTransactionDetails(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' EndInvoke waits if the call is still running and rethrows any failure from the
            ' request. The result array therefore exists only for a call that succeeded.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking form, so both paths yield the same XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTransactionDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer)
            ' Convenience overload that passes Nothing as userState. Such a call can only be
            ' cancelled by passing Nothing to CancelAsync.
            Me.GetTransactionDetailsAsync(Username, Password, GatewayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTransactionDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use only. Later calls reuse the stored one.
            If (Me.GetTransactionDetailsOperationCompleted Is Nothing) Then
                Me.GetTransactionDetailsOperationCompleted = AddressOf Me.OnGetTransactionDetailsOperationCompleted
            End If
            ' InvokeAsync returns at once and later runs the delegate with an
            ' InvokeCompletedEventArgs. It does this on the synchronization context that was
            ' current when the call began, for example a UI thread. userState identifies this call
            ' for CancelAsync and comes back in the event arguments.
            Me.InvokeAsync("GetTransactionDetails", New Object() {Username, Password, GatewayID}, Me.GetTransactionDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetTransactionDetailsAsync. The argument arrives typed as Object,
        ''' as SendOrPostCallback requires, so it is cast back before use.
        ''' </summary>
        Private Sub OnGetTransactionDetailsOperationCompleted(ByVal arg As Object)
            ' GetTransactionDetailsCompletedEvent is the backing delegate Visual Basic creates for
            ' the event. When it is Nothing nobody has subscribed, and the results are dropped
            ' without building event arguments.
            If (Not (Me.GetTransactionDetailsCompletedEvent) Is Nothing) Then
                ' The cast is needed because the callback signature only gives Object. InvokeAsync
                ' always supplies this type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw result array, error, cancellation flag and user state into the
                ' operation's own event-args type. The event is raised with this proxy as sender.
                ' When the call failed or was cancelled, Error or Cancelled carries that outcome
                ' instead of a usable result.
                RaiseEvent GetTransactionDetailsCompleted(Me, New GetTransactionDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetOpenAuths", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOpenAuths(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Xml.XmlNode
            ' Unlike the batch reports, StartDate and EndDate are Date values here, so the
            ' serializer formats them itself. The array order UserName, Password, SiteID,
            ' StartDate, EndDate must match the signature.
            Dim results() As Object = Me.Invoke("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate})
            ' Returns the response XML as a node. Nothing comes back if the service sends no
            ' return element.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOpenAuths(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of GetOpenAuths. Pair the returned IAsyncResult with
            ' EndGetOpenAuths.
            Return Me.BeginInvoke("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOpenAuths(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for the pending GetOpenAuths call if needed and rethrows its error, if any.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the single return value to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOpenAuthsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards with a Nothing userState.
            Me.GetOpenAuthsAsync(UserName, Password, SiteID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOpenAuthsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Lazy one-time creation of the GetOpenAuths completion delegate.
            If (Me.GetOpenAuthsOperationCompleted Is Nothing) Then
                Me.GetOpenAuthsOperationCompleted = AddressOf Me.OnGetOpenAuthsOperationCompleted
            End If
            ' Starts the request. The date range travels as Date values, as in the blocking form.
            Me.InvokeAsync("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetOpenAuthsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the generic completion data into a GetOpenAuthsCompleted event.
        ''' </summary>
        Private Sub OnGetOpenAuthsOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached.
            If (Not (Me.GetOpenAuthsCompletedEvent) Is Nothing) Then
                ' Recovers the typed completion data from the Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the results, error, cancellation flag and caller's state.
                RaiseEvent GetOpenAuthsCompleted(Me, New GetOpenAuthsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetOpenBatch", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOpenBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer) As System.Xml.XmlNode
            ' Takes only credentials and SiteID, three values in signature order.
            Dim results() As Object = Me.Invoke("GetOpenBatch", New Object() {UserName, Password, SiteID})
            ' Returns the XML node the service sends back.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOpenBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start. The caller must finish it with EndGetOpenBatch.
            Return Me.BeginInvoke("GetOpenBatch", New Object() {UserName, Password, SiteID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOpenBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Blocks until the GetOpenBatch call is done and rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same XmlNode cast as the blocking call.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOpenBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer)
            ' Overload without userState, which forwards Nothing.
            Me.GetOpenBatchAsync(UserName, Password, SiteID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOpenBatchAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal userState As Object)
            ' Creates the delegate once. Concurrent first calls from two threads could each assign
            ' one, which is harmless since both point at the same handler.
            If (Me.GetOpenBatchOperationCompleted Is Nothing) Then
                Me.GetOpenBatchOperationCompleted = AddressOf Me.OnGetOpenBatchOperationCompleted
            End If
            ' Starts the asynchronous GetOpenBatch request.
            Me.InvokeAsync("GetOpenBatch", New Object() {UserName, Password, SiteID}, Me.GetOpenBatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler that raises GetOpenBatchCompleted.
        ''' </summary>
        Private Sub OnGetOpenBatchOperationCompleted(ByVal arg As Object)
            ' Does nothing without subscribers.
            If (Not (Me.GetOpenBatchCompletedEvent) Is Nothing) Then
                ' Casts the callback argument to its real type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the completion data to subscribers.
                RaiseEvent GetOpenBatchCompleted(Me, New GetOpenBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetFTGminiStatement", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFTGminiStatement(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String) As System.Xml.XmlNode
            ' Sends seven values in signature order, including CardNumber, cvv2 and seccode as
            ' plain strings. The proxy passes them to the service as given and does no formatting
            ' or checking of its own.
            Dim results() As Object = Me.Invoke("GetFTGminiStatement", New Object() {UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode})
            ' Returns the response XML as a node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetFTGminiStatement(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start with the same seven values. Finish it with
            ' EndGetFTGminiStatement.
            Return Me.BeginInvoke("GetFTGminiStatement", New Object() {UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetFTGminiStatement(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for completion and rethrows any request failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the return element to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFTGminiStatementAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String)
            ' Forwards all seven values with a Nothing userState.
            Me.GetFTGminiStatementAsync(UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFTGminiStatementAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal PriceID As Integer, ByVal CardNumber As String, ByVal cvv2 As String, ByVal seccode As String, ByVal userState As Object)
            ' One-time creation of the completion delegate.
            If (Me.GetFTGminiStatementOperationCompleted Is Nothing) Then
                Me.GetFTGminiStatementOperationCompleted = AddressOf Me.OnGetFTGminiStatementOperationCompleted
            End If
            ' Starts the request. The card fields are serialized in the same order as the blocking
            ' form.
            Me.InvokeAsync("GetFTGminiStatement", New Object() {UserName, Password, SiteID, PriceID, CardNumber, cvv2, seccode}, Me.GetFTGminiStatementOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetFTGminiStatementAsync.
        ''' </summary>
        Private Sub OnGetFTGminiStatementOperationCompleted(ByVal arg As Object)
            ' Skips raising when nobody listens.
            If (Not (Me.GetFTGminiStatementCompletedEvent) Is Nothing) Then
                ' Typed view of the completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetFTGminiStatementCompleted with the outcome.
                RaiseEvent GetFTGminiStatementCompleted(Me, New GetFTGminiStatementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetBatchHistory", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBatchHistory(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
            ' StartDate and EndDate are strings here, not Date values. The text is sent exactly as
            ' supplied, so the caller decides the date format the service receives.
            Dim results() As Object = Me.Invoke("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate})
            ' Returns the XML node from the response.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetBatchHistory(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start. Finish it with EndGetBatchHistory.
            Return Me.BeginInvoke("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetBatchHistory(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for the call and rethrows its error, if any.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the result to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBatchHistoryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
            ' Passes Nothing as userState.
            Me.GetBatchHistoryAsync(UserName, Password, SiteID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBatchHistoryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
            ' Lazy delegate creation for GetBatchHistory.
            If (Me.GetBatchHistoryOperationCompleted Is Nothing) Then
                Me.GetBatchHistoryOperationCompleted = AddressOf Me.OnGetBatchHistoryOperationCompleted
            End If
            ' Starts the request with string dates, as in the blocking form.
            Me.InvokeAsync("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetBatchHistoryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetBatchHistoryCompleted when the request ends.
        ''' </summary>
        Private Sub OnGetBatchHistoryOperationCompleted(ByVal arg As Object)
            ' Nothing happens without subscribers.
            If (Not (Me.GetBatchHistoryCompletedEvent) Is Nothing) Then
                ' Casts the completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the outcome to subscribers.
                RaiseEvent GetBatchHistoryCompleted(Me, New GetBatchHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetBatchHistory2", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBatchHistory2(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
            ' Same parameters as GetBatchHistory but a different SOAP action and operation name.
            ' Only the name string and the attribute select which operation runs, so these must
            ' stay in step.
            Dim results() As Object = Me.Invoke("GetBatchHistory2", New Object() {UserName, Password, SiteID, StartDate, EndDate})
            ' Returns the response XML.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetBatchHistory2(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form. The operation name must match the blocking call's name.
            Return Me.BeginInvoke("GetBatchHistory2", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetBatchHistory2(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for and completes the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' XmlNode cast of the result.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBatchHistory2Async(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
            ' Forwards with Nothing as userState.
            Me.GetBatchHistory2Async(UserName, Password, SiteID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBatchHistory2Async(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
            ' Creates this operation's own delegate, distinct from GetBatchHistory's.
            If (Me.GetBatchHistory2OperationCompleted Is Nothing) Then
                Me.GetBatchHistory2OperationCompleted = AddressOf Me.OnGetBatchHistory2OperationCompleted
            End If
            ' Starts the request under the GetBatchHistory2 name.
            Me.InvokeAsync("GetBatchHistory2", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetBatchHistory2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetBatchHistory2Async.
        ''' </summary>
        Private Sub OnGetBatchHistory2OperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before doing any work.
            If (Not (Me.GetBatchHistory2CompletedEvent) Is Nothing) Then
                ' Typed completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetBatchHistory2Completed.
                RaiseEvent GetBatchHistory2Completed(Me, New GetBatchHistory2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetBatchSummary", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBatchSummary(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
            ' Sends credentials, SiteID and a date range as strings, in signature order.
            Dim results() As Object = Me.Invoke("GetBatchSummary", New Object() {UserName, Password, SiteID, StartDate, EndDate})
            ' Returns the service's XML node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetBatchSummary(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start. Pair it with EndGetBatchSummary.
            Return Me.BeginInvoke("GetBatchSummary", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetBatchSummary(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Completes the call, rethrowing failures.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the result to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBatchSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
            ' Forwards with Nothing as userState.
            Me.GetBatchSummaryAsync(UserName, Password, SiteID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBatchSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.GetBatchSummaryOperationCompleted Is Nothing) Then
                Me.GetBatchSummaryOperationCompleted = AddressOf Me.OnGetBatchSummaryOperationCompleted
            End If
            ' Starts the asynchronous summary request.
            Me.InvokeAsync("GetBatchSummary", New Object() {UserName, Password, SiteID, StartDate, EndDate}, Me.GetBatchSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetBatchSummaryAsync.
        ''' </summary>
        Private Sub OnGetBatchSummaryOperationCompleted(ByVal arg As Object)
            ' Skips when no handler is attached.
            If (Not (Me.GetBatchSummaryCompletedEvent) Is Nothing) Then
                ' Recovers the typed completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetBatchSummaryCompleted.
                RaiseEvent GetBatchSummaryCompleted(Me, New GetBatchSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetClosedBatchTransactions", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClosedBatchTransactions(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer) As System.Xml.XmlNode
            ' Takes a BatchID in addition to SiteID. Both are Integers sent in signature order.
            Dim results() As Object = Me.Invoke("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID})
            ' Returns the response XML.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetClosedBatchTransactions(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start. Finish it with EndGetClosedBatchTransactions.
            Return Me.BeginInvoke("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetClosedBatchTransactions(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for completion and rethrows any error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the result to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClosedBatchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetClosedBatchTransactionsAsync(UserName, Password, SiteID, BatchID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClosedBatchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer, ByVal userState As Object)
            ' One-time delegate creation.
            If (Me.GetClosedBatchTransactionsOperationCompleted Is Nothing) Then
                Me.GetClosedBatchTransactionsOperationCompleted = AddressOf Me.OnGetClosedBatchTransactionsOperationCompleted
            End If
            ' Starts the request for the given batch.
            Me.InvokeAsync("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID}, Me.GetClosedBatchTransactionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetClosedBatchTransactionsAsync.
        ''' </summary>
        Private Sub OnGetClosedBatchTransactionsOperationCompleted(ByVal arg As Object)
            ' Does nothing when unsubscribed.
            If (Not (Me.GetClosedBatchTransactionsCompletedEvent) Is Nothing) Then
                ' Typed completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetClosedBatchTransactionsCompleted.
                RaiseEvent GetClosedBatchTransactionsCompleted(Me, New GetClosedBatchTransactionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/SearchTransactions", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchTransactions(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String) As System.Xml.XmlNode
            ' Sends a Boolean RecordCountOnly and an Integer MaxRecords ahead of the string dates.
            ' SearchXML travels as an ordinary string element, so the serializer escapes any
            ' markup in it as text rather than embedding it as XML.
            Dim results() As Object = Me.Invoke("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML})
            ' Returns the response XML. What it contains with RecordCountOnly set is up to the
            ' service.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchTransactions(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start with the same seven values. Finish it with EndSearchTransactions.
            Return Me.BeginInvoke("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchTransactions(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for and completes the search.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the result to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String)
            ' Forwards with Nothing as userState.
            Me.SearchTransactionsAsync(UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal SearchXML As String, ByVal userState As Object)
            ' Lazy creation of the search completion delegate.
            If (Me.SearchTransactionsOperationCompleted Is Nothing) Then
                Me.SearchTransactionsOperationCompleted = AddressOf Me.OnSearchTransactionsOperationCompleted
            End If
            ' Starts the asynchronous search.
            Me.InvokeAsync("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, StartDate, EndDate, SearchXML}, Me.SearchTransactionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SearchTransactionsAsync.
        ''' </summary>
        Private Sub OnSearchTransactionsOperationCompleted(ByVal arg As Object)
            ' Skips when nobody subscribed.
            If (Not (Me.SearchTransactionsCompletedEvent) Is Nothing) Then
                ' Typed completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SearchTransactionsCompleted.
                RaiseEvent SearchTransactionsCompleted(Me, New SearchTransactionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Reports/GetDailySummary", RequestNamespace:="http://tempuri.org/TransGateway/Reports", ResponseNamespace:="http://tempuri.org/TransGateway/Reports", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDailySummary(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
            ' Sends eight values. Four are Integer identifiers in the order MetaBankID, BankID,
            ' ClientID, SiteID, followed by the string dates. Swapping two of the identifiers
            ' would still serialize without error, so their order needs care.
            Dim results() As Object = Me.Invoke("GetDailySummary", New Object() {UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate})
            ' Returns the response XML.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDailySummary(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form with the same eight values.
            Return Me.BeginInvoke("GetDailySummary", New Object() {UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDailySummary(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for the call and rethrows failures.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the result to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDailySummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String)
            ' Forwards with Nothing as userState.
            Me.GetDailySummaryAsync(UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDailySummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal MetaBankID As Integer, ByVal BankID As Integer, ByVal ClientID As Integer, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
            ' One-time delegate creation.
            If (Me.GetDailySummaryOperationCompleted Is Nothing) Then
                Me.GetDailySummaryOperationCompleted = AddressOf Me.OnGetDailySummaryOperationCompleted
            End If
            ' Starts the asynchronous daily summary request.
            Me.InvokeAsync("GetDailySummary", New Object() {UserName, Password, MetaBankID, BankID, ClientID, SiteID, StartDate, EndDate}, Me.GetDailySummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetDailySummaryAsync.
        ''' </summary>
        Private Sub OnGetDailySummaryOperationCompleted(ByVal arg As Object)
            ' Does nothing without subscribers.
            If (Not (Me.GetDailySummaryCompletedEvent) Is Nothing) Then
                ' Typed completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetDailySummaryCompleted.
                RaiseEvent GetDailySummaryCompleted(Me, New GetDailySummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base method. That cancels a pending event-based call started with
            ' the same userState, and its Completed event then reports Cancelled as True.
            ' Begin/End calls are not affected.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as local. It must name the host localhost, matched
        ''' case-insensitively, on a port of 1024 or higher. Example: localhost on port 8080 gives
        ''' True. Localhost on port 80 gives False, because 80 is below 1024, and a numeric loopback
        ''' address gives False because only the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing or empty URL counts as not local. This also keeps such values away from
            ' the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for a string that is not an absolute URI. Any such
            ' exception propagates to whichever constructor or setter called this method.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests passed, so the endpoint counts as local.
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
