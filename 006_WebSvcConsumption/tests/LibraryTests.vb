Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports System.Xml
Imports Xunit

''' <summary>
''' This class shares the "Gateway" collection, so it never runs in parallel with the form-driven
''' tests.
''' </summary>
<Collection("Gateway")>
Public Class LibraryTests

    Private Shared Sub Post(site As Integer, card As String)
        ' Posts straight through the transaction proxy without opening the form; the account is
        ' converted with CInt because PostXML takes it as an Integer.
        Call New WSTransaction.transact().PostXML(CInt(Window.Account), site, 1, Window.Password, "", "", "",
                                                  "<request><transtype>SALE</transtype><amount>1.00</amount><cardnumber>" & card & "</cardnumber></request>")
    End Sub

    <Fact>
    Public Sub GetFTGminiStatement_ListsTheTransactionsOfThatCardOnly()
        ' Of the four posts, two match both site 641 and the card; one differs only by card and
        ' one only by site, so a count of 2 proves that both filters apply.
        Post(641, "4000000000000641")
        Post(641, "4000000000000642")
        Post(641, "4000000000000641")
        Post(642, "4000000000000641")

        Dim statement As XmlNode = New WSReport.reports().GetFTGminiStatement(Window.Account, Window.Password, 641, 1, "4000000000000641", "", "")

        ' "//transaction" matches transaction elements at any depth in the returned node.
        Dim rows As XmlNodeList = statement.SelectNodes("//transaction")
        Assert.Equal(2, rows.Count)
        Assert.All(rows.Cast(Of XmlNode)(), Sub(row) Assert.Equal({"641", "4000000000000641"}, {row("siteid").InnerText, row("cardnumber").InnerText}))
    End Sub

    <Fact>
    Public Sub GetOpenBatchAsync_RaisesCompletedOnTheCallersContext()
        Post(643, "4000000000000643")
        Dim caller As SynchronizationContext = SynchronizationContext.Current
        ' The WinForms context is installed before GetOpenBatchAsync is called, because the proxy
        ' raises its completed event on the context that is current when the call starts.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            Dim client As New WSReport.reports()
            Dim completed As WSReport.GetOpenBatchCompletedEventArgs = Nothing
            Dim thread As Integer
            AddHandler client.GetOpenBatchCompleted, Sub(sender, e)
                                                         completed = e
                                                         thread = Environment.CurrentManagedThreadId
                                                     End Sub
            ' The event is posted to this thread's message queue, so it can only run inside
            ' DoEvents; for the same reason, resetting completed after the call has started cannot
            ' lose the result.
            Dim waitForCompleted As Action = Sub()
                                      completed = Nothing
                                      While completed Is Nothing
                                          Application.DoEvents()
                                      End While
                                  End Sub

            client.GetOpenBatchAsync(Window.Account, Window.Password, 643)
            waitForCompleted()
            ' The handler recorded its thread ID, and it must match the test thread.
            Assert.Equal(Environment.CurrentManagedThreadId, thread)
            Assert.Equal("Open batch 1 at site 643: 1 transactions", completed.Result.SelectSingleNode("//description").InnerText)

            ' Nothing listens on this port, so the call fails.
            client.Url = "http://localhost:18099/wswebservices/reports.asmx"
            client.GetOpenBatchAsync(Window.Account, Window.Password, 643)
            waitForCompleted()
            ' On failure the event still fires, with Error set and no result.
            Assert.NotNull(completed.Error)
            ' Reading Result when Error is set throws TargetInvocationException, which wraps the
            ' error.
            Assert.Throws(Of TargetInvocationException)(Function() completed.Result)
        Finally
            ' Restored in Finally so later tests on this thread do not keep the WinForms context.
            SynchronizationContext.SetSynchronizationContext(caller)
        End Try
    End Sub

End Class
