' Acts as a SOAP client proxy, built on SoapHttpClientProtocol, for three operations of a remote
' transaction gateway service. Each operation has a blocking method plus a Begin/End pair. The
' blocking method calls Invoke. Begin passes a callback and state to BeginInvoke, and End must
' receive the IAsyncResult that Begin returned in order to get the reply. The endpoint URL is
' fixed once, in the constructor, before any call is made.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding name and namespace must match the service description so that requests carry the
''' element namespaces the server expects.
''' </summary>
<System.Web.Services.WebServiceBindingAttribute(Name:="TransactSoap", Namespace:="http://slimcd.com/TransGateway/Transact"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Transact
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Public Sub New()
        MyBase.New
        ' When the key is absent from appSettings, the lookup yields Nothing and the built-in
        ' address below is used instead.
        Dim urlSetting As String = System.Configuration.ConfigurationSettings.AppSettings("Exerciser.WSTransact.Transact")
        If (Not (urlSetting) Is Nothing) Then
            Me.Url = urlSetting
        Else
            Me.Url = "http://testtrans.pg.secureexchange.net/wswebservices/transact.asmx"
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://slimcd.com/TransGateway/Transact/PostHTTP",RequestNamespace:="http://slimcd.com/TransGateway/Transact",ResponseNamespace:="http://slimcd.com/TransGateway/Transact",Use:=System.Web.Services.Description.SoapBindingUse.Literal,ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PostHTTP(ByVal postdata As String) As String
        ' Invoke finds this method by the name "PostHTTP" to read its SOAP attribute, so the
        ' string must match the method name. The reply array holds the return value at index 0.
        Dim results() As Object = Me.Invoke("PostHTTP", New Object() {postdata})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginPostHTTP(ByVal postdata As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Passes the same operation name as PostHTTP so the asynchronous call reuses that method's
        ' SOAP metadata. It returns at once, and the callback runs when the reply arrives.
        Return Me.BeginInvoke("PostHTTP", New Object() {postdata}, callback, asyncState)
    End Function
    
    Public Function EndPostHTTP(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke blocks until the call completes. A SOAP fault from the server is raised here
        ' as an exception, not at Begin.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://slimcd.com/TransGateway/Transact/PostXML",RequestNamespace:="http://slimcd.com/TransGateway/Transact",ResponseNamespace:="http://slimcd.com/TransGateway/Transact",Use:=System.Web.Services.Description.SoapBindingUse.Literal,ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String) As System.Xml.XmlNode
        ' The array order must follow the operation's parameter order. Swapping, for example,
        ' clientid and siteid would send each value under the other's element.
        Dim results() As Object = Me.Invoke("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData})
        ' The reply body is returned as an XmlNode, so callers read the result fields from XML
        ' themselves.
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Function BeginPostXML(ByVal clientid As Integer, ByVal siteid As Integer, ByVal priceid As Integer, ByVal password As String, ByVal ver As String, ByVal product As String, ByVal key As String, ByVal XMLData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("PostXML", New Object() {clientid, siteid, priceid, password, ver, product, key, XMLData}, callback, asyncState)
    End Function
    
    Public Function EndPostXML(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://slimcd.com/TransGateway/Transact/CloseBatch",RequestNamespace:="http://slimcd.com/TransGateway/Transact",ResponseNamespace:="http://slimcd.com/TransGateway/Transact",Use:=System.Web.Services.Description.SoapBindingUse.Literal,ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String) As System.Xml.XmlNode
        ' The arguments are sent in the order UserName, Password, SiteID, BatchNumber, matching
        ' the remote operation.
        Dim results() As Object = Me.Invoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber})
        Return CType(results(0),System.Xml.XmlNode)
    End Function
    
    Public Function BeginCloseBatch(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal BatchNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CloseBatch", New Object() {UserName, Password, SiteID, BatchNumber}, callback, asyncState)
    End Function
    
    Public Function EndCloseBatch(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
        ' The asyncResult must come from BeginCloseBatch on this same proxy.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Xml.XmlNode)
    End Function
End Class
