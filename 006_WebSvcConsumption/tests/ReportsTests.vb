Imports Xunit

<Collection("Gateway")>
Public Class ReportsTests

    <Fact>
    Public Sub GetBatchHistory_ListsTheBatchClosedToday()
        Using w As New Window()
            Dim f = w.Form
            ' This test passes no credentials to the form before Execute, unlike the other report
            ' tests.
            w.Post(611, "SALE", "4.00")
            ' Closing the only open batch at site 611 is expected to yield batch 1 with one 4.00
            ' sale.
            w.CloseBatch(611)
            f.txt_Report_GetBatchHistory_SiteID.Text = "611"
            ' Start and end are both today, so the range covers only batches closed during this
            ' run's day.
            f.txt_Report_GetBatchHistory_StartDate.Text = Window.Today
            f.txt_Report_GetBatchHistory_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetBatchHistory)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({"1", "1", "4.00"}, Window.Cells(row, "batchid", "count", "total"))
        End Using
    End Sub

    <Fact>
    Public Sub GetClosedBatchTransactions_ListsTheBatchTransactions()
        Using w As New Window()
            Dim f = w.Form
            ' The first two sales fall in batch 1; closing it means the 3.00 sale opens a new
            ' batch and must not be listed.
            Dim first As Integer = w.Post(612, "SALE", "1.00")
            Dim second As Integer = w.Post(612, "SALE", "2.00")
            w.CloseBatch(612)
            w.Post(612, "SALE", "3.00")
            Window.SignIn(f.txt_Report_GetClosedBatchTrans_UserID, f.txt_Report_GetClosedBatchTrans_Pwd)
            f.txt_Report_GetClosedBatchTrans_SiteID.Text = "612"
            f.txt_Report_GetClosedBatchTrans_BatchID.Text = "1"
            w.Execute(f.tabReport, f.tabReport_GetClosedBatchTransactions)

            ' The assertion also fixes the order: gateway IDs are expected in posting order.
            Assert.Equal({CStr(first), CStr(second)}, w.Grid().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("gatewayid"))))
            ' The row-count label is expected to follow the grid, so two rows give "Rows: 2".
            Assert.Equal("Rows: 2", f.lblRowsCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GetOpenAuths_ListsOnlyTheAuthorizations()
        Using w As New Window()
            Dim f = w.Form
            w.Post(613, "SALE", "1.00")
            ' One sale and one authorization are posted, and the report must drop the sale.
            Dim auth As Integer = w.Post(613, "AUTH", "7.00")
            Window.SignIn(f.txt_Report_GetOpenAuths_UserID, f.txt_Report_GetOpenAuths_Pwd)
            f.txt_Report_GetOpenAuths_SiteID.Text = "613"
            f.txt_Report_GetOpenAuths_StartDate.Text = Window.Today
            f.txt_Report_GetOpenAuths_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetOpenAuths)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(auth), "AUTH", "7.00"}, Window.Cells(row, "gatewayid", "transtype", "amount"))
        End Using
    End Sub

    <Fact>
    Public Sub GetOpenBatch_ListsThePostedTransactions()
        Using w As New Window()
            Dim f = w.Form
            w.Post(614, "SALE", "1.00")
            w.Post(614, "SALE", "2.00")
            Window.SignIn(f.txt_Report_GetOpenBatch_UserID, f.txt_Report_GetOpenBatch_Pwd)
            f.txt_Report_GetOpenBatch_SiteID.Text = "614"
            w.Execute(f.tabReport, f.tabReport_GetOpenBatch)

            ' The description names the open batch and its size; two posts at site 614 give "Open
            ' batch 1 at site 614: 2 transactions".
            Assert.Equal("Open batch 1 at site 614: 2 transactions", f.txt_Response_Desc.Text)
            Assert.Equal({"1.00", "2.00"}, w.Grid().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("amount"))))
        End Using
    End Sub

    <Fact>
    Public Sub SearchTransactions_ShowsTheMatchesOrOnlyTheirCount()
        Using w As New Window()
            Dim f = w.Form
            ' Two sales use card 615 and one uses 616, so a search on 615 should find the 1.00 and
            ' 2.00 sales only.
            w.Post(615, "SALE", "1.00", "4000000000000615")
            w.Post(615, "SALE", "2.00", "4000000000000615")
            w.Post(615, "SALE", "3.00", "4000000000000616")
            Window.SignIn(f.txt_Report_SearchTrans_UserID, f.txt_Report_SearchTrans_Pwd)
            ' The search criteria are passed as XML text, with MaxRecs set high enough not to cut
            ' off the two matches.
            f.txt_Report_SearchTrans_SearchXML.Text = "<search><cardnumber>4000000000000615</cardnumber></search>"
            f.txt_Report_SearchTrans_MaxRecs.Text = "10"
            w.Execute(f.tabReport, f.tabReport_SearchTransactions)

            Assert.Equal("2 transactions found", f.txt_Response_Desc.Text)
            Assert.Equal({"1.00", "2.00"}, w.Grid().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("amount"))))

            ' The second run reuses the same form state, with only the count-only flag changed.
            f.chk_Report_SearchTrans_RecCountOnly.Checked = True
            w.Execute(f.tabReport, f.tabReport_SearchTransactions)

            ' In count-only mode no message box may appear, the response tab stays selected and
            ' the row-count label is hidden, while the description still reports 2 matches.
            Assert.Empty(w.Messages)
            Assert.Equal("2 transactions found", f.txt_Response_Desc.Text)
            Assert.Same(f.tabView_Response, f.tabResultsView.SelectedTab)
            Assert.False(f.lblRowsCount.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub GetTransactionDetails_ShowsThatTransaction()
        Using w As New Window()
            Dim f = w.Form
            Dim id As Integer = w.Post(616, "SALE", "9.99")
            ' A second sale is posted so the lookup has to select by gateway ID instead of
            ' returning the only transaction.
            w.Post(616, "SALE", "1.00")
            Window.SignIn(f.txt_Report_GetTransDetails_UserID, f.txt_Report_GetTransDetails_Pwd)
            f.txt_Report_GetTransDetails_GatewayID.Text = CStr(id)
            w.Execute(f.tabReport, f.tabReport_GetTransactionDetails)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(id), "616", "9.99"}, Window.Cells(row, "gatewayid", "siteid", "amount"))
        End Using
    End Sub

    <Fact>
    Public Sub GetBatchHistory2_ListsTheBatchesClosedToday()
        Using w As New Window()
            Dim f = w.Form
            ' Batch 1 holds one 1.50 sale; batch 2 holds two 2.50 sales, so the expected rows are
            ' "1:1:1.50" and "2:2:5.00" (2 × 2.50 = 5.00).
            w.Post(617, "SALE", "1.50")
            w.CloseBatch(617)
            w.Post(617, "SALE", "2.50")
            w.Post(617, "SALE", "2.50")
            w.CloseBatch(617)
            Window.SignIn(f.txt_Report_GetBatchHistory2_UserID, f.txt_Report_GetBatchHistory2_Pwd)
            f.txt_Report_GetBatchHistory2_SiteID.Text = "617"
            ' Only the end date is set for this report.
            f.txt_Report_GetBatchHistory2_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetBatchHistory2)

            Assert.Equal({"1:1:1.50", "2:2:5.00"}, w.Grid().Rows.Cast(Of DataRow)().Select(Function(r) String.Join(":", Window.Cells(r, "batchid", "count", "total"))))
        End Using
    End Sub

    <Fact>
    Public Sub GetBatchSummary_TotalsEachTransactionType()
        Using w As New Window()
            Dim f = w.Form
            ' Per type, SALE gives 1.00 + 2.00 = 3.00 over 2 rows and AUTH gives 4.00 over 1; the
            ' assertion expects the SALE row first.
            w.Post(618, "SALE", "1.00")
            w.Post(618, "AUTH", "4.00")
            w.Post(618, "SALE", "2.00")
            w.CloseBatch(618)
            Window.SignIn(f.txt_Report_GetBatchSummary_UserID, f.txt_Report_GetBatchSummary_Pwd)
            f.txt_Report_GetBatchSummary_SiteID.Text = "618"
            f.txt_Report_GetBatchSummary_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetBatchSummary)

            Assert.Equal({"SALE:2:3.00", "AUTH:1:4.00"}, w.Grid().Rows.Cast(Of DataRow)().Select(Function(r) String.Join(":", Window.Cells(r, "transtype", "count", "total"))))
        End Using
    End Sub

    <Fact>
    Public Sub GetDailySummary_TotalsEachDay()
        Using w As New Window()
            Dim f = w.Form
            w.Post(619, "SALE", "1.00")
            w.Post(619, "SALE", "2.00")
            Window.SignIn(f.txt_Report_GetDailySummary_UserID, f.txt_Report_GetDailySummary_Pwd)
            ' These ID fields are filled with fixed values, and the client ID takes the account.
            f.txt_Report_GetDailySummary_MetaBankID.Text = "1"
            f.txt_Report_GetDailySummary_BankID.Text = "2"
            f.txt_Report_GetDailySummary_ClientID.Text = Window.Account
            f.txt_Report_GetDailySummary_SiteID.Text = "619"
            f.txt_Report_GetDailySummary_StartDate.Text = Window.Today
            f.txt_Report_GetDailySummary_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetDailySummary)

            ' Both sales fall on today, so the report gives a single day row with count 2 and
            ' total 1.00 + 2.00 = 3.00.
            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({"2", "3.00"}, Window.Cells(row, "count", "total"))
        End Using
    End Sub

End Class
