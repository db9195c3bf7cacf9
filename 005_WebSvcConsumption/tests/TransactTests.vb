Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Xml.Linq
Imports Xunit

<Collection("Gateway")>
Public Class TransactTests

    <Fact>
    Public Sub Start_ShowsTheNoticeThenTheWindowWithTheBoxesFromAppConfig()
        Dim noticesBeforeWindow As Integer
        Dim closeBatch As String() = Nothing, postXml As String() = Nothing
        ' RunMain starts the application, calls the lambda once the window is up with the form and
        ' the messages seen so far, and returns every message shown during the run.
        Dim messages As List(Of String) = Window.RunMain(
            Sub(f, seen)
                ' Records how many messages were shown before the window appeared, to prove the
                ' notice came first.
                noticesBeforeWindow = seen.Count
                closeBatch = {f.txt_Trans_CloseBatch_UserID.Text, f.txt_Trans_CloseBatch_Pwd.Text}
                postXml = {f.txt_Trans_PostXML_ClientID.Text, f.txt_Trans_PostXML_SiteID.Text, f.txt_Trans_PostXML_PriceID.Text, f.txt_Trans_PostXML_Pwd.Text, f.txt_Trans_PostXML_Ver.Text, f.txt_Trans_PostXML_Product.Text, f.txt_Trans_PostXML_Key.Text}
            End Sub)

        ' Exactly one message appears over the whole run, and it is the startup notice.
        Assert.StartsWith("NOTE: This application does not do error checking", Assert.Single(messages))
        Assert.Equal(1, noticesBeforeWindow)
        Dim settings = ConfigurationManager.AppSettings
        ' The Close Batch credential boxes are preloaded from TestUserID and TestUserPW, not from
        ' the Post XML keys.
        Assert.Equal({settings("TestUserID"), settings("TestUserPW")}, closeBatch)
        Assert.Equal({settings("ClientID"), settings("SiteID"), settings("PriceID"), settings("Password"), settings("Ver"), settings("Product"), settings("Key")}, postXml)
        ' Startup installs CertificateIssues as the process-wide certificate policy. That is
        ' shared static state for everything in the process.
        Assert.IsType(Of CertificateIssues)(ServicePointManager.CertificatePolicy)
    End Sub

    <Fact>
    Public Sub PostXml_SendsVerProductAndKeyWithTheTransaction()
        Using w As New Window()
            Dim f = w.Form
            ' Only the site, version, product and key are set. The test relies on whatever client
            ' ID, price ID and password the window already holds.
            f.txt_Trans_PostXML_SiteID.Text = "501"
            f.txt_Trans_PostXML_Ver.Text = "2.5"
            f.txt_Trans_PostXML_Product.Text = "Exerciser"
            f.txt_Trans_PostXML_Key.Text = "key-501"
            f.txt_Trans_PostXML_XMLData.Text = "<request><transtype>SALE</transtype><amount>5.01</amount></request>"
            w.Execute(f.tabTransact, f.tabTransact_PostXML)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            ' The returned row echoes ver, product and key, showing they were sent with the XML.
            Assert.Equal({"501", "5.01", "2.5", "Exerciser", "key-501"}, Window.Cells(row, "siteid", "amount", "ver", "product", "key"))
            ' The row label reads "Rows: " followed by the grid's row count.
            Assert.Equal("Rows: 1", f.lblRowsCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PostHttp_ShowsTheAnswerAsXmlText()
        Using w As New Window()
            Dim f = w.Form
            ' The post data is a URL-encoded query string that carries the credentials itself, so
            ' there is no sign-in step.
            f.txt_Trans_PostHTTP_PostData.Text = "clientid=" & Window.Account & "&password=" & Window.Password & "&siteid=502&transtype=AUTH&amount=5.02"
            w.Execute(f.tabTransact, f.tabTransact_PostHTTP)

            ' The Post HTTP answer is shown as XML text rather than in the grid.
            Assert.Same(f.tabView_XMLText, f.tabResultsView.SelectedTab)
            Dim reply As XElement = XElement.Parse(f.txtXMLResults.Text)
            ' The XML axis properties read the response element and the siteid and transtype
            ' inside transaction.
            Assert.Equal({"Success", "502", "AUTH"}, {reply.<response>.Value, reply.<transaction>.<siteid>.Value, reply.<transaction>.<transtype>.Value})
        End Using
    End Sub

    <Fact>
    Public Sub CloseBatch_ShowsTheClosedBatch()
        Using w As New Window()
            w.Post(503, "SALE", "1.00")
            w.Post(503, "SALE", "2.03")
            ' Two sales of 1.00 and 2.03 close into batch 1, giving count 2 and total 3.03.
            w.CloseBatch(503)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({"1", "503", "2", "3.03"}, Window.Cells(row, "batchid", "siteid", "count", "total"))
        End Using
    End Sub

    <Fact>
    Public Sub Load_PutsTheFileIntoXmlData()
        ' A fixed name in the temp folder is overwritten on each run.
        Dim file As String = Path.Combine(Path.GetTempPath(), "WebSvcConsumption-load-005.xml")
        IO.File.WriteAllText(file, "<request><transtype>SALE</transtype><amount>5.04</amount></request>")
        Using w As New Window()
            w.Form.tabMainMenu.SelectedTab = w.Form.tabTransact
            w.Form.tab_Transact.SelectedTab = w.Form.tabTransact_PostXML
            w.Form.OpenFileDialog1.FileName = file
            ' With the Post XML sub-tab selected and the dialog's file name preset, pressing Load
            ' should copy the file text into the XML Data box.
            w.AcceptFileDialog(w.Form.btnLoadXML)

            Assert.Equal(IO.File.ReadAllText(file), w.Form.txt_Trans_PostXML_XMLData.Text)
        End Using
    End Sub

End Class
