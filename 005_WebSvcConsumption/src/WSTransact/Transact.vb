Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace WSTransact
    
    ''' <summary>
    ''' Its binding namespace differs from the Images and Report proxies, and every SOAPAction and
    ''' request namespace below repeats this one, so they must change together.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TransactSoap", [Namespace]:="http://taldeto.com/TransGateway/Transact")>  _
    Public Class Transact
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The appSettings key WebSvcConsumption.WSTransact.Transact overrides the built-in
        ''' address; when that key is absent the fallback URL is used.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Dim urlSetting As String = System.Configuration.ConfigurationSettings.AppSettings("WebSvcConsumption.WSTransact.Transact")
            If (Not (urlSetting) Is Nothing) Then
                Me.Url = (urlSetting & "")
            Else
                Me.Url = "http://testtrans.gateway.example/wswebservices/transact.asmx"
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations here, PostHTTP takes one string and returns a string;
        ''' postdata is sent as escaped text inside a single element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://taldeto.com/TransGateway/Transact/PostHTTP", RequestNamespace:="http://taldeto.com/TransGateway/Transact", ResponseNamespace:="http://taldeto.com/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PostHTTP(ByVal postdata As String) As String
            Dim results() As Object = Me.Invoke("PostHTTP", New Object() {postdata})
            ' CStr converts the single return value; with Option Strict on, this explicit
            ' conversion is needed because results holds Objects.
            Return CStr(results(0))
        End Function
        
        Public Function BeginPostHTTP(ByVal postdata As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PostHTTP", New Object() {postdata}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginPostHTTP; it waits for completion and rethrows
        ''' any error before converting the result.
        ''' </summary>
        Public Function EndPostHTTP(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CStr(results(0))
        End Function
        
        ''' <summary>
        ''' Authenticates with three integer IDs plus a password instead of a user name; XMLData is
        ''' a string, so its markup is escaped rather than embedded, for example &lt;a/&gt; is sent
        ''' as &amp;lt;a/&amp;gt;.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://taldeto.com/TransGateway/Transact/PostXML", RequestNamespace:="http://taldeto.com/TransGateway/Transact", ResponseNamespace:="http://taldeto.com/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal XMLData As String) As System.Xml.XmlNode
            ' clientid, siteid and priceid are all Integers, so a wrong order here compiles and
            ' serializes without error yet sends each ID in another's element.
            Dim results() As Object = Me.Invoke("PostXML", New Object() {clientid, siteid, priceid, password, XMLData})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Function BeginPostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal XMLData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PostXML", New Object() {clientid, siteid, priceid, password, XMLData}, callback, asyncState)
        End Function
        
        Public Function EndPostXML(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' BatchNumber is a String here, while Report's GetClosedBatchTransactions takes an Integer
        ''' BatchID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://taldeto.com/TransGateway/Transact/CloseBatch", RequestNamespace:="http://taldeto.com/TransGateway/Transact", ResponseNamespace:="http://taldeto.com/TransGateway/Transact", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Non-blocking CloseBatch; callback and asyncState behave as in the other Begin methods.
        ''' </summary>
        Public Function BeginCloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the BeginCloseBatch call and returns its XmlNode, rethrowing any fault from
        ''' the request.
        ''' </summary>
        Public Function EndCloseBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
    End Class
    
End Namespace
