' Stand-in for the payment gateway's Transact, Reports and Images services: the account check, the
' transactions, batches and images, and the methods the clients call. State lives in memory only.
Imports System.Globalization
Imports System.Xml.Linq

''' <summary>
''' Keeps posted transactions, their batches and uploaded images in memory and answers each method
''' call from them. Invoke checks the account (for PostHTTP, only after turning postdata into the
''' parameters), and Dispatch then picks a branch by method name; any exception a branch raises
''' becomes an Error reply instead of escaping. Post files each transaction in the site's open batch
''' and opens a new one when there is none, so batch IDs count from 1 for each site while gateway
''' IDs count across all sites. KnownSite refuses a site that has no batch, so a site's reports fail
''' until something is posted there. Images are keyed by kind and gateway ID, so a later upload
''' replaces the earlier one.
''' </summary>
Public Class Gateway

    Private Class Transaction
        Public Id As Integer
        Public SiteID As Integer
        Public Batch As Batch
        Public Posted As Date
        Public Fields As New Dictionary(Of String, String)
    End Class

    Private Class Batch
        Public Id As Integer
        Public SiteID As Integer
        Public Closed As Date?
        Public Transactions As New List(Of Transaction)
    End Class

    Private Class StoredImage
        Public FileType As String
        Public FileName As String
        Public Data As String
    End Class

    Private ReadOnly account As String
    Private ReadOnly accountPassword As String
    Private ReadOnly transactions As New List(Of Transaction)
    Private ReadOnly batches As New List(Of Batch)
    Private ReadOnly images As New Dictionary(Of String, StoredImage)

    Public Sub New(userName As String, password As String)
        account = userName
        accountPassword = password
    End Sub

    ''' <summary>
    ''' Runs one method and returns its reply: a reply element, or for PostHTTP the same reply as
    ''' XML text. A refused call answers Error with the reason instead of throwing.
    ''' </summary>
    Public Function Invoke(method As String, p As Dictionary(Of String, String), url As String) As Object
        Dim reply As XElement
        Try
            If method = "PostHTTP" Then p = ParsePostData(Value(p, "postdata"))
            If Value(p, "UserName", "clientid") <> account OrElse Value(p, "Password") <> accountPassword Then
                Throw New ArgumentException("Invalid user name or password")
            End If
            Dim answer As (Description As String, Rows As IEnumerable(Of XElement)) = Dispatch(method, p)
            reply = MakeReply(True, answer.Description, url, answer.Rows)
        Catch ex As Exception
            reply = MakeReply(False, ex.Message, url, Nothing)
        End Try
        If method = "PostHTTP" Then Return reply.ToString(SaveOptions.DisableFormatting)
        Return reply
    End Function

    Private Function Dispatch(method As String, p As Dictionary(Of String, String)) As (String, IEnumerable(Of XElement))
        Select Case method
            Case "PostXML"
                Dim fields As New Dictionary(Of String, String)
                For Each field As XElement In XElement.Parse(Value(p, "XMLData")).Elements()
                    fields(field.Name.LocalName) = field.Value
                Next
                For Each name As String In {"ver", "product", "key"}
                    If p.ContainsKey(name) Then fields(name) = p(name)
                Next
                Return Post(Number(p, "siteid"), fields)
            Case "PostHTTP"
                Dim fields As New Dictionary(Of String, String)
                For Each pair As KeyValuePair(Of String, String) In p
                    If Not {"clientid", "siteid", "password"}.Contains(pair.Key.ToLowerInvariant()) Then fields(pair.Key) = pair.Value
                Next
                Return Post(Number(p, "siteid"), fields)
            Case "CloseBatch"
                Dim site As Integer = Number(p, "SiteID")
                Dim open As Batch = OpenBatch(site)
                If open Is Nothing Then Throw New ArgumentException("No open batch at site " & site)
                Dim wanted As String = Value(p, "BatchNumber")
                If wanted <> "" AndAlso wanted <> open.Id.ToString() Then
                    Throw New ArgumentException("Batch " & wanted & " is not the open batch at site " & site)
                End If
                open.Closed = Date.Now
                Return ("Closed batch " & open.Id & " at site " & site & ": " & open.Transactions.Count & " transactions, total " & Total(open.Transactions),
                        {BatchRow(open)})
            Case "GetOpenBatch"
                Dim site As Integer = KnownSite(p)
                Dim open As Batch = OpenBatch(site)
                Dim rows As List(Of Transaction) = If(open Is Nothing, New List(Of Transaction), open.Transactions)
                Return (If(open Is Nothing, "No open batch", "Open batch " & open.Id) & " at site " & site & ": " & rows.Count & " transactions",
                        rows.Select(AddressOf TransactionRow))
            Case "GetClosedBatchTransactions"
                Dim site As Integer = KnownSite(p)
                Dim id As Integer = Number(p, "BatchID")
                Dim closed As Batch = batches.FirstOrDefault(Function(b) b.SiteID = site AndAlso b.Id = id AndAlso b.Closed.HasValue)
                If closed Is Nothing Then Throw New ArgumentException("Unknown closed batch " & id & " at site " & site)
                Return ("Closed batch " & id & " at site " & site & ": " & closed.Transactions.Count & " transactions",
                        closed.Transactions.Select(AddressOf TransactionRow))
            Case "GetBatchHistory", "GetBatchHistory2"
                Dim closed As List(Of Batch) = ClosedInRange(p)
                Return (closed.Count & " batches closed at site " & Value(p, "SiteID") & " in the range", closed.Select(AddressOf BatchRow))
            Case "GetBatchSummary"
                Dim closed As List(Of Batch) = ClosedInRange(p)
                Dim rows As New List(Of XElement)
                For Each kind In closed.SelectMany(Function(b) b.Transactions).GroupBy(Function(t) Field(t, "transtype"))
                    rows.Add(<summary><transtype><%= kind.Key %></transtype><count><%= kind.Count() %></count><total><%= Total(kind) %></total></summary>)
                Next
                Return (rows.Count & " transaction types in " & closed.Count & " batches closed at site " & Value(p, "SiteID"), rows)
            Case "GetDailySummary"
                Dim site As Integer = KnownSite(p)
                Dim first As Date = ParseDate(p, "StartDate", True).Value
                Dim last As Date = ParseDate(p, "EndDate", True).Value
                Dim rows As New List(Of XElement)
                Dim day As Date = first
                While day <= last
                    Dim posted As List(Of Transaction) = AtSite(site).Where(Function(t) t.Posted.Date = day).ToList()
                    rows.Add(<day><date><%= day.ToString("yyyy-MM-dd") %></date><count><%= posted.Count %></count><total><%= Total(posted) %></total></day>)
                    day = day.AddDays(1)
                End While
                Return (rows.Count & " days at site " & site, rows)
            Case "GetOpenAuths"
                Dim site As Integer = KnownSite(p)
                Dim found As List(Of Transaction) = InRange(AtSite(site).Where(Function(t) String.Equals(Field(t, "transtype"), "AUTH", StringComparison.OrdinalIgnoreCase)), p, True)
                Return (found.Count & " open authorizations at site " & site, found.Select(AddressOf TransactionRow))
            Case "GetTransactionDetails"
                Dim found As Transaction = Find(p)
                Return ("Transaction " & found.Id, {TransactionRow(found)})
            Case "SearchTransactions"
                Dim wanted As XElement
                Try
                    wanted = XElement.Parse(Value(p, "SearchXML"))
                Catch ex As Exception
                    Throw New ArgumentException("Invalid SearchXML: " & ex.Message)
                End Try
                Dim found As List(Of XElement) = InRange(transactions, p, False).Select(AddressOf TransactionRow).Where(
                    Function(row) wanted.Elements().All(Function(c) row.Element(c.Name.LocalName) IsNot Nothing AndAlso row.Element(c.Name.LocalName).Value = c.Value)).ToList()
                Dim rows As IEnumerable(Of XElement) = If(Boolean.Parse(Value(p, "RecordCountOnly")), Enumerable.Empty(Of XElement)(), found.Take(Number(p, "MaxRecords")))
                Return (found.Count & " transactions found", rows)
            Case "GetFTGminiStatement"
                Dim site As Integer = KnownSite(p)
                Dim card As String = Value(p, "CardNumber")
                Dim found As List(Of Transaction) = AtSite(site).Where(Function(t) Field(t, "cardnumber") = card).ToList()
                Return (found.Count & " transactions of the card at site " & site, found.Select(AddressOf TransactionRow))
            Case "UploadSignature", "UploadCheck", "UploadReceipt", "UploadImage"
                Dim target As Transaction = Find(p)
                If p.ContainsKey("SiteID") AndAlso Number(p, "SiteID") <> target.SiteID Then
                    Throw New ArgumentException("Gateway ID " & target.Id & " is not at site " & Value(p, "SiteID"))
                End If
                Dim kind As String = method.Substring("Upload".Length).ToLowerInvariant()
                images(kind & target.Id) = New StoredImage With {.FileType = Value(p, "FileType"), .FileName = Value(p, "FileName"), .Data = Value(p, "ImageData", "SignatureData")}
                Return ("Stored " & kind & " for gateway ID " & target.Id, Nothing)
            Case "DownloadSignature", "DownloadCheck", "DownloadReceipt", "DownloadImage"
                Dim id As Integer = Number(p, "GateID", "GatewayID")
                Dim kind As String = method.Substring("Download".Length).ToLowerInvariant()
                Dim stored As StoredImage = Nothing
                If Not images.TryGetValue(kind & id, stored) Then Throw New ArgumentException("No " & kind & " stored for gateway ID " & id)
                Dim fileName As String = If(stored.FileName = "", Value(p, "DefaultFileName"), stored.FileName)
                Return ("The " & kind & " of gateway ID " & id,
                        {<image><gatewayid><%= id %></gatewayid><filetype><%= stored.FileType %></filetype><filename><%= fileName %></filename><data><%= stored.Data %></data></image>})
        End Select
        Throw New ArgumentException("Unknown method " & method)
    End Function

    ''' <summary>Stores a transaction in the site's open batch, opening the next batch if none is.</summary>
    Private Function Post(site As Integer, fields As Dictionary(Of String, String)) As (String, IEnumerable(Of XElement))
        Dim open As Batch = OpenBatch(site)
        If open Is Nothing Then
            open = New Batch With {.Id = batches.Where(Function(b) b.SiteID = site).Count() + 1, .SiteID = site}
            batches.Add(open)
        End If
        Dim posted As New Transaction With {.Id = transactions.Count + 1, .SiteID = site, .Batch = open, .Posted = Date.Now, .Fields = fields}
        transactions.Add(posted)
        open.Transactions.Add(posted)
        Return ("Posted transaction " & posted.Id & " to batch " & open.Id & " at site " & site, {TransactionRow(posted)})
    End Function

    Private Function OpenBatch(site As Integer) As Batch
        Return batches.FirstOrDefault(Function(b) b.SiteID = site AndAlso Not b.Closed.HasValue)
    End Function

    Private Function AtSite(site As Integer) As IEnumerable(Of Transaction)
        Return transactions.Where(Function(t) t.SiteID = site)
    End Function

    Private Function KnownSite(p As Dictionary(Of String, String)) As Integer
        Dim site As Integer = Number(p, "SiteID")
        If Not batches.Any(Function(b) b.SiteID = site) Then Throw New ArgumentException("Unknown site " & site)
        Return site
    End Function

    Private Function Find(p As Dictionary(Of String, String)) As Transaction
        Dim id As Integer = Number(p, "GatewayID", "GateID")
        Dim found As Transaction = transactions.FirstOrDefault(Function(t) t.Id = id)
        If found Is Nothing Then Throw New ArgumentException("Unknown gateway ID " & id)
        Return found
    End Function

    ''' <summary>The site's batches closed within StartDate..EndDate, both days included.</summary>
    Private Function ClosedInRange(p As Dictionary(Of String, String)) As List(Of Batch)
        Dim site As Integer = KnownSite(p)
        Dim first As Date = ParseDate(p, "StartDate", True).Value
        Dim last As Date = ParseDate(p, "EndDate", True).Value
        Return batches.Where(Function(b) b.SiteID = site AndAlso b.Closed.HasValue AndAlso b.Closed.Value.Date >= first AndAlso b.Closed.Value.Date <= last).ToList()
    End Function

    Private Function InRange(posted As IEnumerable(Of Transaction), p As Dictionary(Of String, String), required As Boolean) As List(Of Transaction)
        Dim first As Date? = ParseDate(p, "StartDate", required)
        Dim last As Date? = ParseDate(p, "EndDate", required)
        Return posted.Where(Function(t) (Not first.HasValue OrElse t.Posted.Date >= first.Value) AndAlso (Not last.HasValue OrElse t.Posted.Date <= last.Value)).ToList()
    End Function

    ''' <summary>
    ''' A date as ISO (the Date parameters) or as typed in the window, M/d/yyyy; only the day counts.
    ''' An empty date is Nothing where it may be left out.
    ''' </summary>
    Private Shared Function ParseDate(p As Dictionary(Of String, String), name As String, required As Boolean) As Date?
        Dim text As String = Value(p, name)
        If text = "" AndAlso Not required Then Return Nothing
        Dim parsed As DateTimeOffset
        If Not DateTimeOffset.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then
            Throw New ArgumentException("Invalid " & name & " '" & text & "'")
        End If
        Return parsed.DateTime.Date
    End Function

    Private Shared Function TransactionRow(t As Transaction) As XElement
        Dim row As XElement = <transaction><gatewayid><%= t.Id %></gatewayid><siteid><%= t.SiteID %></siteid><batchid><%= t.Batch.Id %></batchid><posted><%= t.Posted.ToString("s") %></posted></transaction>
        For Each field As KeyValuePair(Of String, String) In t.Fields
            If row.Element(field.Key) Is Nothing Then row.Add(New XElement(field.Key, field.Value))
        Next
        Return row
    End Function

    Private Shared Function BatchRow(b As Batch) As XElement
        Return <batch><batchid><%= b.Id %></batchid><siteid><%= b.SiteID %></siteid><closed><%= b.Closed.Value.ToString("s") %></closed><count><%= b.Transactions.Count %></count><total><%= Total(b.Transactions) %></total></batch>
    End Function

    Private Shared Function MakeReply(ok As Boolean, description As String, url As String, rows As IEnumerable(Of XElement)) As XElement
        Return <reply><response><%= If(ok, "Success", "Error") %></response><responsecode><%= If(ok, 0, 1) %></responsecode><description><%= description %></description><responseurl><%= url %></responseurl><%= rows %></reply>
    End Function

    Private Shared Function Field(t As Transaction, name As String) As String
        Dim found As String = Nothing
        Return If(t.Fields.TryGetValue(name, found), found, "")
    End Function

    Private Shared Function Total(posted As IEnumerable(Of Transaction)) As String
        Dim sum As Decimal = 0
        For Each t As Transaction In posted
            Dim amount As Decimal
            If Decimal.TryParse(Field(t, "amount"), NumberStyles.Number, CultureInfo.InvariantCulture, amount) Then sum += amount
        Next
        Return sum.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The first of the named parameters that was sent, or "" when none was.</summary>
    Private Shared Function Value(p As Dictionary(Of String, String), ParamArray names() As String) As String
        For Each name As String In names
            If p.ContainsKey(name) Then Return p(name)
        Next
        Return ""
    End Function

    Private Shared Function Number(p As Dictionary(Of String, String), ParamArray names() As String) As Integer
        Dim parsed As Integer
        If Not Integer.TryParse(Value(p, names), parsed) Then Throw New ArgumentException("Invalid " & names(0) & " '" & Value(p, names) & "'")
        Return parsed
    End Function

    ''' <summary>PostHTTP's URL-encoded name=value pairs.</summary>
    Private Shared Function ParsePostData(postdata As String) As Dictionary(Of String, String)
        Dim pairs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each pair As String In postdata.Split("&"c).Where(Function(s) s <> "")
            Dim parts() As String = pair.Split({"="c}, 2)
            pairs(Uri.UnescapeDataString(parts(0).Replace("+", " "))) = If(parts.Length > 1, Uri.UnescapeDataString(parts(1).Replace("+", " ")), "")
        Next
        Return pairs
    End Function

End Class
