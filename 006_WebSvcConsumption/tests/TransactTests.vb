Imports System.Configuration
Imports System.IO
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' The Gateway collection gives this class the one GatewayProcess fixture declared by
''' GatewayCollection, so the gateway process is started before these tests and is shared with the
''' other classes in that collection.
''' </summary>
<Collection("Gateway")>
Public Class TransactTests

    <Fact>
    Public Sub Start_ShowsTheNoticeThenTheWindowWithTheBoxesFromAppConfig()
        Dim noticesBeforeWindow As Integer
        Dim postXml As String() = Nothing, closeBatch As String() = Nothing, batchHistory As String() = Nothing, startDates As String() = Nothing
        ' RunMain runs frmMain.Main. Its timer calls this Sub once the main window is visible,
        ' then closes the window, which ends Main. RunMain then returns every message box text it
        ' collected.
        Dim messages As List(Of String) = Window.RunMain(
            Sub(f, seen)
                ' The count is taken at the moment the window shows. A count of 1 proves that the
                ' notice box was closed before the window appeared.
                noticesBeforeWindow = seen.Count
                ' The boxes are read here, inside the callback, because the form is closed as soon
                ' as this Sub returns.
                postXml = {f.txt_Trans_PostXML_ClientID.Text, f.txt_Trans_PostXML_SiteID.Text, f.txt_Trans_PostXML_PriceID.Text, f.txt_Trans_PostXML_Pwd.Text, f.txt_Trans_PostXML_Ver.Text, f.txt_Trans_PostXML_Product.Text, f.txt_Trans_PostXML_Key.Text, f.txt_Trans_PostXML_XMLData.Text}
                closeBatch = {f.txt_Trans_CloseBatch_UserID.Text, f.txt_Trans_CloseBatch_Pwd.Text, f.txt_Trans_CloseBatch_SiteID.Text}
                batchHistory = {f.txt_Report_GetBatchHistory_UserID.Text, f.txt_Report_GetBatchHistory_Pwd.Text, f.txt_Report_GetBatchHistory_SiteID.Text}
                startDates = {f.txt_Report_GetBatchHistory2_StartDate.Text, f.txt_Report_GetBatchSummary_StartDate.Text, f.txt_Report_GetDailySummary_StartDate.Text}
            End Sub)

        ' Assert.Single fails if the notice appeared zero times or more than once, so it also
        ' checks that no later box was shown.
        Assert.StartsWith("NOTE: This application does not do error checking", Assert.Single(messages))
        Assert.Equal(1, noticesBeforeWindow)
        Dim settings = ConfigurationManager.AppSettings
        ' The Pwd box is checked against the Password key, and the XMLData box against a key named
        ' after the box itself.
        Assert.Equal({settings("ClientID"), settings("SiteID"), settings("PriceID"), settings("Password"), settings("Ver"), settings("Product"), settings("Key"), settings("txt_Trans_PostXML_XMLData.Text")}, postXml)
        ' The UserID box is checked against ClientID, so the close-batch user is the same account
        ' as the Post XML client.
        Assert.Equal({settings("ClientID"), settings("Password"), settings("SiteID")}, closeBatch)
        Assert.Equal({settings("ClientID"), settings("Password"), settings("SiteID")}, batchHistory)
        Dim startDate As String = settings("txt_Report_GetBatchHistory_StartDate.Text")
        ' All three start-date boxes are checked against the single GetBatchHistory start-date
        ' key.
        Assert.Equal({startDate, startDate, startDate}, startDates)
    End Sub

    <Fact>
    Public Sub PostXml_ShowsTheNewTransaction()
        Using w As New Window()
            ' Each test uses its own site number (601, 602, 603, 631, 632) because every test
            ' posts to one gateway process.
            w.Form.txt_Trans_PostXML_SiteID.Text = "601"
            w.Form.txt_Trans_PostXML_XMLData.Text = "<request><transtype>SALE</transtype><amount>5.25</amount><cardnumber>4000000000000601</cardnumber></request>"
            ' Execute clears the collected messages, selects both tabs and presses Execute.
            w.Execute(w.Form.tabTransact, w.Form.tabTransact_PostXML)

            Assert.Equal({"Success", "0"}, {w.Form.txt_Response_Response.Text, w.Form.txt_Response_Code.Text})
            ' Grid gives the table bound to the results grid. Single requires exactly one row, the
            ' posted transaction.
            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            ' The request XML has no product element, so a product equal to App.config's Product
            ' shows that the Product box was sent with the post.
            Assert.Equal({"601", "5.25", "4000000000000601", ConfigurationManager.AppSettings("Product")},
                         Window.Cells(row, "siteid", "amount", "cardnumber", "product"))
            ' The gateway ID is read from the row, not fixed, because transactions from earlier
            ' tests in the shared process move it.
            Assert.StartsWith("Posted transaction " & CStr(row("gatewayid")) & " ", w.Form.txt_Response_Desc.Text)
            Assert.Equal("Rows: 1", w.Form.lblRowsCount.Text)
            Assert.EndsWith("/wswebservices/transact.asmx", w.Form.txt_Response_URL.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PostHttp_ShowsTheAnswerAsXmlText()
        Using w As New Window()
            ' The account comes from App.config through Window.Account and Window.Password, so the
            ' call gets past the credential check.
            w.Form.txt_Trans_PostHTTP_PostData.Text = "clientid=" & Window.Account & "&password=" & Window.Password & "&siteid=602&transtype=SALE&amount=3.10"
            w.Execute(w.Form.tabTransact, w.Form.tabTransact_PostHTTP)

            Assert.Same(w.Form.tabView_XMLText, w.Form.tabResultsView.SelectedTab)
            ' Parse throws if the XML text tab holds anything but well-formed XML.
            Dim reply As XElement = XElement.Parse(w.Form.txtXMLResults.Text)
            Assert.Equal({"Success", "602", "3.10"}, {reply.<response>.Value, reply.<transaction>.<siteid>.Value, reply.<transaction>.<amount>.Value})
        End Using
    End Sub

    <Fact>
    Public Sub CloseBatch_ShowsTheClosedBatch()
        Using w As New Window()
            ' Two sales at site 603 give the expected row of the closed batch: count 2, total 1.25
            ' + 2.25 = 3.50, and batch 1 as the site's first batch.
            w.Post(603, "SALE", "1.25")
            w.Post(603, "SALE", "2.25")
            ' CloseBatch empties the batch-number box, so the site's open batch is closed.
            w.CloseBatch(603)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({"1", "603", "2", "3.50"}, Window.Cells(row, "batchid", "siteid", "count", "total"))
        End Using
    End Sub

    <Fact>
    Public Sub Load_PutsTheFileIntoXmlData()
        ' The file has a fixed name in the temp folder and is overwritten on each run.
        Dim file As String = Path.Combine(Path.GetTempPath(), "WebSvcConsumption-load.xml")
        IO.File.WriteAllText(file, "<request><transtype>AUTH</transtype><amount>8.00</amount></request>")
        Using w As New Window()
            ' The tabs are set directly, since Execute would also press the Execute button.
            w.Form.tabMainMenu.SelectedTab = w.Form.tabTransact
            w.Form.tab_Transact.SelectedTab = w.Form.tabTransact_PostXML
            ' The timer clicks the dialog's Open button, so this preset name is the file the
            ' dialog returns.
            w.Form.OpenFileDialog1.FileName = file
            w.AcceptFileDialog(w.Form.btnLoadXML)

            ' The expected text is read back from the file, so it matches byte for byte what was
            ' written.
            Assert.Equal(IO.File.ReadAllText(file), w.Form.txt_Trans_PostXML_XMLData.Text)
        End Using
    End Sub

End Class
