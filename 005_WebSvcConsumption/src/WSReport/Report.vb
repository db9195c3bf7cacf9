Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace WSReport
    
    ''' <summary>
    ''' Binds the proxy to ReportSoap; every operation below posts to the Url chosen in the
    ''' constructor, which a caller may still overwrite before calling.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ReportSoap", [Namespace]:="http://tempuri.org/TransGateway/Report")>  _
    Public Class Report
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Reads the endpoint from the appSettings key WebSvcConsumption.WSReport.Report, falling
        ''' back to the built-in address only when the key is absent.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Dim urlSetting As String = System.Configuration.ConfigurationSettings.AppSettings("WebSvcConsumption.WSReport.Report")
            If (Not (urlSetting) Is Nothing) Then
                Me.Url = (urlSetting & "")
            Else
                Me.Url = "http://testtrans.gateway.example/wswebservices/report.asmx"
            End If
        End Sub
        
        ''' <summary>
        ''' The request element for the first argument is named Username, not UserName as in the
        ''' other report calls, because element names are taken from parameter names; renaming it
        ''' would change the XML sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Report/GetTransactionDetails", RequestNamespace:="http://tempuri.org/TransGateway/Report", ResponseNamespace:="http://tempuri.org/TransGateway/Report", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransactionDetails(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer) As System.Xml.XmlNode
            ' Arguments are packed in the declared order, matching the element sequence the
            ' serializer builds from the signature.
            Dim results() As Object = Me.Invoke("GetTransactionDetails", New Object() {Username, Password, GatewayID})
            ' results(0) is the sole return value; any SOAP fault is thrown from Invoke before
            ' this cast is reached.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of GetTransactionDetails; the callback fires on completion and
        ''' asyncState rides along in the IAsyncResult.
        ''' </summary>
        Public Function BeginGetTransactionDetails(ByVal Username As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransactionDetails", New Object() {Username, Password, GatewayID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must get the IAsyncResult from BeginGetTransactionDetails; it waits for completion and
        ''' rethrows any error from the call.
        ''' </summary>
        Public Function EndGetTransactionDetails(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' StartDate and EndDate are Date values, so the serializer writes them as xsd:dateTime
        ''' text, unlike GetBatchHistory, which passes its dates through as caller-formatted
        ''' strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Report/GetOpenAuths", RequestNamespace:="http://tempuri.org/TransGateway/Report", ResponseNamespace:="http://tempuri.org/TransGateway/Report", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOpenAuths(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Xml.XmlNode
            ' Five arguments in declared order: user name, password, site, then the start and end
            ' of the range.
            Dim results() As Object = Me.Invoke("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Same five arguments plus callback and state; the dates are serialized as in the
        ''' synchronous call because metadata is looked up by the name GetOpenAuths.
        ''' </summary>
        Public Function BeginGetOpenAuths(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetOpenAuths", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        Public Function EndGetOpenAuths(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Sends only credentials and SiteID; no date or batch filter is passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Report/GetOpenBatch", RequestNamespace:="http://tempuri.org/TransGateway/Report", ResponseNamespace:="http://tempuri.org/TransGateway/Report", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOpenBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetOpenBatch", New Object() {UserName, Password, SiteID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Function BeginGetOpenBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetOpenBatch", New Object() {UserName, Password, SiteID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the BeginGetOpenBatch call completes and returns its XmlNode, rethrowing
        ''' any fault.
        ''' </summary>
        Public Function EndGetOpenBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' StartDate and EndDate are plain strings here, sent as given with no date parsing or
        ''' formatting, so the caller must supply whatever text format the service accepts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Report/GetBatchHistory", RequestNamespace:="http://tempuri.org/TransGateway/Report", ResponseNamespace:="http://tempuri.org/TransGateway/Report", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBatchHistory(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Function BeginGetBatchHistory(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal StartDate As String, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetBatchHistory", New Object() {UserName, Password, SiteID, StartDate, EndDate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginGetBatchHistory call; its XmlNode holds whatever the service returned
        ''' for the string date range.
        ''' </summary>
        Public Function EndGetBatchHistory(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' BatchID is an Integer here, while Transact.CloseBatch takes its batch number as a
        ''' String; this code does no conversion between the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Report/GetClosedBatchTransactions", RequestNamespace:="http://tempuri.org/TransGateway/Report", ResponseNamespace:="http://tempuri.org/TransGateway/Report", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClosedBatchTransactions(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer) As System.Xml.XmlNode
            ' Four arguments in order; SiteID precedes BatchID, and swapping them would compile
            ' but send each integer in the other's element.
            Dim results() As Object = Me.Invoke("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Function BeginGetClosedBatchTransactions(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetClosedBatchTransactions", New Object() {UserName, Password, SiteID, BatchID}, callback, asyncState)
        End Function
        
        Public Function EndGetClosedBatchTransactions(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' RecordCountOnly is sent as xsd:boolean text (true or false) and MaxRecords as an integer
        ''' element; SearchXML is a string, so its markup is escaped, for example &lt; becomes
        ''' &amp;lt;, rather than embedded as XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Report/SearchTransactions", RequestNamespace:="http://tempuri.org/TransGateway/Report", ResponseNamespace:="http://tempuri.org/TransGateway/Report", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchTransactions(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal SearchXML As String) As System.Xml.XmlNode
            ' Positions must match the signature; the array is typed Object, so a misplaced
            ' Boolean or Integer is caught only when serialization fails at run time.
            Dim results() As Object = Me.Invoke("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, SearchXML})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Asynchronous form; the same escaping of SearchXML applies because serialization metadata
        ''' is shared with SearchTransactions.
        ''' </summary>
        Public Function BeginSearchTransactions(ByVal UserName As String, ByVal Password As String, ByVal RecordCountOnly As Boolean, ByVal MaxRecords As Integer, ByVal SearchXML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchTransactions", New Object() {UserName, Password, RecordCountOnly, MaxRecords, SearchXML}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows faults from the search and returns its XmlNode result once the call started by
        ''' BeginSearchTransactions ends.
        ''' </summary>
        Public Function EndSearchTransactions(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
    End Class
    
End Namespace
