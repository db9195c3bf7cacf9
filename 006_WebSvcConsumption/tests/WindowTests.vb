Imports Xunit

<Collection("Gateway")>
Public Class WindowTests

    Private ReadOnly gateway As GatewayProcess

    ''' <summary>
    ''' xUnit passes in the collection's shared GatewayProcess, which lets a test stop and restart
    ''' the gateway.
    ''' </summary>
    Public Sub New(gateway As GatewayProcess)
        Me.gateway = gateway
    End Sub

    <Fact>
    Public Sub ClearData_EmptiesTheResults()
        Using w As New Window()
            Dim f = w.Form
            ' Post asserts Success first, so the clear acts on a window that holds a response and
            ' a grid.
            w.Post(631, "SALE", "1.00")
            f.btnClearData.PerformClick()

            Assert.Equal({"", "", "", "", ""}, {f.txt_Response_Response.Text, f.txt_Response_Code.Text, f.txt_Response_Desc.Text, f.txt_Response_URL.Text, f.txtXMLResults.Text})
            ' Grid gives Nothing once the grid's DataSource is no longer a DataSet.
            Assert.Null(w.Grid())
            Assert.False(f.lblRowsCount.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SubTabClick_ShowsTheCallNameInTheDescription()
        Using w As New Window()
            Dim f = w.Form
            f.tab_Transact.SelectedTab = f.tabTransact_CloseBatch
            ' Window.Click calls the protected OnClick through reflection, so the tab control sees
            ' a click with the sub-tab already selected.
            Window.Click(f.tab_Transact)
            f.tab_Report.SelectedTab = f.tabReport_GetDailySummary
            Window.Click(f.tab_Report)
            f.tab_Image.SelectedTab = f.tabImages_UploadReceipt
            Window.Click(f.tab_Image)

            Assert.Equal({"CloseBatch", "GetDailySummary", "UploadReceipt"},
                         {f.lblTransact_TabDescription.Text, f.lblReport_TabDescription.Text, f.lblImages_TabDescription.Text})
        End Using
    End Sub

    <Fact>
    Public Sub NonNumericSiteID_SaysMalformedAndCallsNothing()
        Using w As New Window()
            Dim f = w.Form
            f.txt_Trans_PostXML_SiteID.Text = "six"
            w.Execute(f.tabTransact, f.tabTransact_PostXML)

            Assert.StartsWith("Error: Missing or malformed data!", Assert.Single(w.Messages))
            ' The response box stays empty, showing that no reply was ever filled in.
            Assert.Equal("", f.txt_Response_Response.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPassword_ShowsTheGatewaysError()
        Using w As New Window()
            Dim f = w.Form
            f.txt_Trans_PostXML_SiteID.Text = "632"
            ' Only the password is wrong, so the gateway's credential check is what refuses the
            ' call.
            f.txt_Trans_PostXML_Pwd.Text = "wrong"
            w.Execute(f.tabTransact, f.tabTransact_PostXML)

            ' The error code 1 and the description are the gateway's own reply text.
            Assert.Equal({"Error", "1", "Invalid user name or password"}, {f.txt_Response_Response.Text, f.txt_Response_Code.Text, f.txt_Response_Desc.Text})
            Assert.Same(f.tabView_Response, f.tabResultsView.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub NoGateway_SaysErrorRetrievingData()
        Using w As New Window()
            ' Start in Finally restarts the gateway even if Execute throws, so later tests in the
            ' collection still have one.
            gateway.Stop()
            Try
                w.Execute(w.Form.tabTransact, w.Form.tabTransact_PostXML)
            Finally
                gateway.Start()
            End Try

            ' Assert.Single checks that exactly one error box was shown.
            Assert.StartsWith("Error: Retrieving Data", Assert.Single(w.Messages))
        End Using
    End Sub

End Class
