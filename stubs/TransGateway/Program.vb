' Stand-in for the payment gateway's Transact, Reports and Images SOAP services, which can't be
' had here. It is not the gateway: it listens on this machine, keeps what is posted in memory for
' the life of the process, and computes its answers from what it is sent.
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq
Imports <xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">

Module Program

    Sub Main()
        Dim prefix As String = ConfigurationManager.AppSettings("Prefix")
        Dim gateway As New Gateway(ConfigurationManager.AppSettings("UserName"), ConfigurationManager.AppSettings("Password"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Gateway stand-in listening on " & prefix)
        Do
            Answer(listener.GetContext(), gateway)
        Loop
    End Sub

    ''' <summary>
    ''' Reads one SOAP 1.1 request: the first element in the Body names the method and its
    ''' namespace, and its children are the parameters, taken by local name. The answer goes back
    ''' in the request's own namespace as {Method}Response/{Method}Result.
    ''' </summary>
    Private Sub Answer(context As HttpListenerContext, gateway As Gateway)
        Dim status As Integer = 200
        Dim envelope As XElement
        Try
            Dim call_ As XElement = XDocument.Load(context.Request.InputStream).Root.<soap:Body>.Elements().First()
            Dim parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each parameter As XElement In call_.Elements()
                parameters(parameter.Name.LocalName) = parameter.Value
            Next
            Dim method As String = call_.Name.LocalName
            Dim result As Object = gateway.Invoke(method, parameters, context.Request.Url.ToString())
            envelope = <<%= call_.Name.Namespace + (method & "Response") %>>
                           <<%= call_.Name.Namespace + (method & "Result") %>><%= result %></>
                       </>
        Catch ex As Exception
            status = 500
            envelope = <soap:Fault><faultcode>soap:Server</faultcode><faultstring><%= ex.Message %></faultstring></soap:Fault>
        End Try
        Dim text As String = "<?xml version=""1.0"" encoding=""utf-8""?>" &
            <soap:Envelope><soap:Body><%= envelope %></soap:Body></soap:Envelope>.ToString(SaveOptions.DisableFormatting)
        Dim bytes() As Byte = New UTF8Encoding(False).GetBytes(text)
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

End Module
