Imports Xunit

''' <summary>
''' Sites 511 to 516 belong to this class alone, so each report below sees only the transactions its
''' own test posted.
''' </summary>
<Collection("Gateway")>
Public Class ReportsTests

    <Fact>
    Public Sub GetBatchHistory_ListsTheBatchClosedToday()
        Using w As New Window()
            Dim f = w.Form
            w.Post(511, "SALE", "5.11")
            ' Closing the batch puts it in the history. The expected row is batch 1, holding one
            ' transaction totalling 5.11.
            w.CloseBatch(511)
            Window.SignIn(f.txt_Report_GetBatchHistory_UserID, f.txt_Report_GetBatchHistory_Pwd)
            f.txt_Report_GetBatchHistory_SiteID.Text = "511"
            ' Both dates are set to today so the range covers a batch closed during this run.
            f.txt_Report_GetBatchHistory_StartDate.Text = Window.Today
            f.txt_Report_GetBatchHistory_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetBatchHistory)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            ' Cells reads the named columns in the order given and returns their text for one
            ' array comparison.
            Assert.Equal({"1", "1", "5.11"}, Window.Cells(row, "batchid", "count", "total"))
        End Using
    End Sub

    <Fact>
    Public Sub GetClosedBatchTransactions_ListsTheBatchTransactions()
        Using w As New Window()
            Dim f = w.Form
            Dim first As Integer = w.Post(512, "SALE", "1.00")
            ' The first sale is closed into batch 1. The second sale then sits in a new open
            ' batch, so asking for batch 1 must return only the first.
            w.CloseBatch(512)
            w.Post(512, "SALE", "2.00")
            Window.SignIn(f.txt_Report_GetClosedBatchTrans_UserID, f.txt_Report_GetClosedBatchTrans_Pwd)
            f.txt_Report_GetClosedBatchTrans_SiteID.Text = "512"
            ' Batch IDs count from 1 per site here, which is why the first closed batch is "1".
            f.txt_Report_GetClosedBatchTrans_BatchID.Text = "1"
            w.Execute(f.tabReport, f.tabReport_GetClosedBatchTransactions)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            ' CStr on both sides compares the ID as text, whatever type the cell holds.
            Assert.Equal(CStr(first), CStr(row("gatewayid")))
        End Using
    End Sub

    <Fact>
    Public Sub GetOpenAuths_ListsOnlyTheAuthorizations()
        Using w As New Window()
            Dim f = w.Form
            Dim auth As Integer = w.Post(513, "AUTH", "5.13")
            ' The sale at the same site must be left out, proving the report filters by
            ' transaction type and not just by site.
            w.Post(513, "SALE", "1.00")
            Window.SignIn(f.txt_Report_GetOpenAuths_UserID, f.txt_Report_GetOpenAuths_Pwd)
            f.txt_Report_GetOpenAuths_SiteID.Text = "513"
            f.txt_Report_GetOpenAuths_StartDate.Text = Window.Today
            f.txt_Report_GetOpenAuths_EndDate.Text = Window.Today
            w.Execute(f.tabReport, f.tabReport_GetOpenAuths)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(auth), "AUTH"}, Window.Cells(row, "gatewayid", "transtype"))
        End Using
    End Sub

    <Fact>
    Public Sub GetOpenBatch_ListsThePostedTransactions()
        Using w As New Window()
            Dim f = w.Form
            w.Post(514, "SALE", "5.14")
            Window.SignIn(f.txt_Report_GetOpenBatch_UserID, f.txt_Report_GetOpenBatch_Pwd)
            f.txt_Report_GetOpenBatch_SiteID.Text = "514"
            w.Execute(f.tabReport, f.tabReport_GetOpenBatch)

            ' The description carries the batch number, site and transaction count; here that is
            ' batch 1 with the one sale of 5.14.
            Assert.Equal("Open batch 1 at site 514: 1 transactions", f.txt_Response_Desc.Text)
            Assert.Equal("5.14", CStr(Assert.Single(w.Grid().Rows.Cast(Of DataRow)())("amount")))
        End Using
    End Sub

    <Fact>
    Public Sub GetTransactionDetails_ShowsThatTransaction()
        Using w As New Window()
            Dim f = w.Form
            Dim id As Integer = w.Post(515, "SALE", "5.15")
            Window.SignIn(f.txt_Report_GetTransDetails_UserID, f.txt_Report_GetTransDetails_Pwd)
            f.txt_Report_GetTransDetails_GatewayID.Text = CStr(id)
            w.Execute(f.tabReport, f.tabReport_GetTransactionDetails)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(id), "5.15"}, Window.Cells(row, "gatewayid", "amount"))
        End Using
    End Sub

    <Fact>
    Public Sub SearchTransactions_ListsTheMatches()
        Using w As New Window()
            Dim f = w.Form
            ' The two card numbers differ only in their last digits, so the search must match the
            ' whole number to return one row.
            w.Post(516, "SALE", "1.00", "4000000000000516")
            w.Post(516, "SALE", "2.00", "4000000000000517")
            Window.SignIn(f.txt_Report_SearchTrans_UserID, f.txt_Report_SearchTrans_Pwd)
            f.txt_Report_SearchTrans_SearchXML.Text = "<search><cardnumber>4000000000000516</cardnumber></search>"
            ' A limit of 5 is above the single match, so it does not cut the result.
            f.txt_Report_SearchTrans_MaxRecs.Text = "5"
            w.Execute(f.tabReport, f.tabReport_SearchTransactions)

            ' The count in the description must agree with the one grid row asserted next.
            Assert.Equal("1 transactions found", f.txt_Response_Desc.Text)
            Assert.Equal("1.00", CStr(Assert.Single(w.Grid().Rows.Cast(Of DataRow)())("amount")))
        End Using
    End Sub

End Class
