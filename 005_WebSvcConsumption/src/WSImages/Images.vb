Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSImages
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these proxy members, and WebServiceBinding
    ''' names the ImagesSoap binding that every method below belongs to; the request namespace
    ''' itself comes from each method's own attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ImagesSoap", [Namespace]:="http://tempuri.org/TransGateway/Images")>  _
    Public Class Images
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The endpoint is read from the appSettings key WebSvcConsumption.WSImages.Images each
        ''' time a proxy is constructed, so changing configuration retargets new instances without a
        ''' rebuild.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Dim urlSetting As String = System.Configuration.ConfigurationSettings.AppSettings("WebSvcConsumption.WSImages.Images")
            ' Only a missing key falls back to the built-in address; a key that is present is used
            ' as the URL whatever its value.
            If (Not (urlSetting) Is Nothing) Then
                Me.Url = (urlSetting & "")
            Else
                Me.Url = "http://testtrans.gateway.example/wswebservices/images.asmx"
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument becomes the SOAPAction header; Literal use with Wrapped style sends
        ''' the parameters as child elements of a DownloadSignature element in the Images namespace,
        ''' and the reply is unwrapped the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadSignature", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadSignature(ByVal UserName As String, ByVal Password As String, ByVal GatewayID As Integer) As System.Xml.XmlNode
            ' Invoke finds this method's serialization metadata by the name string, so it must
            ' equal the function name, and the array must list arguments in declared order because
            ' they are serialized by position.
            Dim results() As Object = Me.Invoke("DownloadSignature", New Object() {UserName, Password, GatewayID})
            ' results(0) holds the return element as an XmlNode; a SOAP fault or HTTP error is
            ' raised as an exception from Invoke, so this line runs only on success.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking; callback runs when the reply arrives, and
        ''' asyncState comes back through the returned IAsyncResult so the caller can match
        ''' responses to requests.
        ''' </summary>
        Public Function BeginDownloadSignature(ByVal UserName As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DownloadSignature", New Object() {UserName, Password, GatewayID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the IAsyncResult from BeginDownloadSignature; EndInvoke blocks until that call
        ''' finishes and rethrows any fault it hit, so errors surface here rather than at Begin.
        ''' </summary>
        Public Function EndDownloadSignature(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' SignatureData goes out as an ordinary string element, so any markup in it is escaped as
        ''' text rather than sent as XML children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadSignature", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadSignature(ByVal UserName As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal SignatureData As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("UploadSignature", New Object() {UserName, Password, GatewayID, SignatureData})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Function BeginUploadSignature(ByVal UserName As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal SignatureData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadSignature", New Object() {UserName, Password, GatewayID, SignatureData}, callback, asyncState)
        End Function
        
        Public Function EndUploadSignature(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' DefaultFileName is sent after GatewayID as a fourth element; the reply is an untyped
        ''' XmlNode whose contents the caller must interpret.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/DownloadImage", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadImage(ByVal UserName As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal DefaultFileName As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("DownloadImage", New Object() {UserName, Password, GatewayID, DefaultFileName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Function BeginDownloadImage(ByVal UserName As String, ByVal Password As String, ByVal GatewayID As Integer, ByVal DefaultFileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DownloadImage", New Object() {UserName, Password, GatewayID, DefaultFileName}, callback, asyncState)
        End Function
        
        Public Function EndDownloadImage(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' The XmlElement attribute on ImageData makes the serializer write the byte array as
        ''' base64 text, so a 3-byte array becomes a 4-character element value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TransGateway/Images/UploadImage", RequestNamespace:="http://tempuri.org/TransGateway/Images", ResponseNamespace:="http://tempuri.org/TransGateway/Images", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadImage(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GatewayID As Integer, ByVal FileName As String, ByVal ImageFlag As String, ByVal FileType As String, ByVal FileFormat As String, ByVal Processor As String, ByVal deviceName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ImageData() As Byte) As System.Xml.XmlNode
            ' All eleven arguments are listed in declaration order; swapping SiteID and GatewayID
            ' here would still compile but send each integer in the other's element.
            Dim results() As Object = Me.Invoke("UploadImage", New Object() {UserName, Password, SiteID, GatewayID, FileName, ImageFlag, FileType, FileFormat, Processor, deviceName, ImageData})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' BeginInvoke looks up the UploadImage metadata by name, so the base64Binary setting
        ''' declared on the synchronous method applies to this call too.
        ''' </summary>
        Public Function BeginUploadImage(ByVal UserName As String, ByVal Password As String, ByVal SiteID As Integer, ByVal GatewayID As Integer, ByVal FileName As String, ByVal ImageFlag As String, ByVal FileType As String, ByVal FileFormat As String, ByVal Processor As String, ByVal deviceName As String, ByVal ImageData() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadImage", New Object() {UserName, Password, SiteID, GatewayID, FileName, ImageFlag, FileType, FileFormat, Processor, deviceName, ImageData}, callback, asyncState)
        End Function
        
        Public Function EndUploadImage(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
    End Class
    
End Namespace
