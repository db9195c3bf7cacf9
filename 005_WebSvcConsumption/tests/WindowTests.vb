Imports Xunit

<Collection("Gateway")>
Public Class WindowTests

    ''' <summary>
    ''' The Gateway collection fixture, injected by xUnit, lets a test stop and restart the gateway
    ''' shared by every class in the collection.
    ''' </summary>
    Private ReadOnly gateway As GatewayProcess

    Public Sub New(gateway As GatewayProcess)
        Me.gateway = gateway
    End Sub

    <Fact>
    Public Sub ClearData_EmptiesTheResults()
        Using w As New Window()
            Dim f = w.Form
            w.Post(531, "SALE", "1.00")
            ' Clearing must empty all four response boxes and the XML text, drop the grid's data
            ' and hide the row-count label.
            f.btnClearData.PerformClick()

            Assert.Equal({"", "", "", "", ""}, {f.txt_Response_Response.Text, f.txt_Response_Code.Text, f.txt_Response_Desc.Text, f.txt_Response_URL.Text, f.txtXMLResults.Text})
            ' Grid() returns Nothing once no data is bound.
            Assert.Null(w.Grid())
            Assert.False(f.lblRowsCount.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SubTabClick_ShowsTheCallNameInTheDescription()
        Using w As New Window()
            Dim f = w.Form
            f.tab_Transact.SelectedTab = f.tabTransact_PostHTTP
            ' Clicking the parent tab control is what refreshes the description label from the
            ' selected sub-tab.
            Window.Click(f.tab_Transact)
            f.tab_Report.SelectedTab = f.tabReport_SearchTransactions
            Window.Click(f.tab_Report)
            f.tab_Image.SelectedTab = f.tabImages_DownloadImage
            Window.Click(f.tab_Image)

            ' The label shows the call name without spaces, such as "PostHTTP", rather than the
            ' tab's caption.
            Assert.Equal({"PostHTTP", "SearchTransactions", "DownloadImage"},
                         {f.lblTransact_TabDescription.Text, f.lblReport_TabDescription.Text, f.lblImages_TabDescription.Text})
        End Using
    End Sub

    <Fact>
    Public Sub NonNumericID_SaysMalformedAndCallsNothing()
        Using w As New Window()
            Dim f = w.Form
            Window.SignIn(f.txt_Report_GetTransDetails_UserID, f.txt_Report_GetTransDetails_Pwd)
            ' A non-numeric ID is caught before any call, so the response box stays empty.
            f.txt_Report_GetTransDetails_GatewayID.Text = "first"
            w.Execute(f.tabReport, f.tabReport_GetTransactionDetails)

            Assert.StartsWith("Error: Missing or malformed data!", Assert.Single(w.Messages))
            Assert.Equal("", f.txt_Response_Response.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPassword_ShowsTheGatewaysError()
        Using w As New Window()
            Dim f = w.Form
            f.txt_Report_GetOpenBatch_UserID.Text = Window.Account
            ' A real account with a wrong password reaches the gateway and gets its error back.
            f.txt_Report_GetOpenBatch_Pwd.Text = "wrong"
            f.txt_Report_GetOpenBatch_SiteID.Text = "532"
            w.Execute(f.tabReport, f.tabReport_GetOpenBatch)

            Assert.Equal({"Error", "1", "Invalid user name or password"}, {f.txt_Response_Response.Text, f.txt_Response_Code.Text, f.txt_Response_Desc.Text})
            ' A failed call switches the results to the Response tab.
            Assert.Same(f.tabView_Response, f.tabResultsView.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub NoGateway_SaysErrorRetrievingData()
        Using w As New Window()
            ' Finally restarts the shared gateway even if Execute throws, so later tests in the
            ' collection still have one.
            gateway.Stop()
            Try
                w.Execute(w.Form.tabTransact, w.Form.tabTransact_PostXML)
            Finally
                gateway.Start()
            End Try

            ' The message is checked only after the restart, so a failed assertion cannot leave
            ' the gateway down.
            Assert.StartsWith("Error: Retrieving Data", Assert.Single(w.Messages))
        End Using
    End Sub

End Class
