' Drives a test form for three web service proxies (transactions, reports and images): the Execute
' button reads the inputs on whichever inner tab is selected, calls the matching web method and
' shows the reply. A reply held in oRetNode is loaded into a DataSet, so one parse feeds the XML
' text box, the four response fields and the grid. ClearResults empties those outputs before each
' call and from the Clear button, so a failed call never leaves an earlier reply on screen. On
' load the CloseBatch and PostXML inputs are prefilled from appSettings, the tab click handlers
' label each tab from its control name, and a file picker can load request XML into the PostXML
' box.
Imports System.Xml
Imports System.IO
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors after the proxies are built are caught here and shown in a message box, so callers
    ''' only see exceptions raised before the Try, such as from ClearResults or a proxy constructor.
    ''' </summary>
    Private Function CallWebService() As Boolean
        ' Declared outside the Try so the Catch blocks can inspect whatever reply arrived before
        ' the failure.
        Dim oRetNode As XmlNode

        ' Clearing comes first, so the screen is already empty if the call or the parsing fails.
        ClearResults()

        ' Built before the Try, so a failing constructor escapes to btnExecute_Click's handler
        ' instead of this method's Catch blocks.
        Dim ws As WSTransact.Transact = New WSTransact.Transact
        Dim wsReport As WSReport.Report = New WSReport.Report
        Dim wsImages As WSImages.Images = New WSImages.Images

        ' The Finally block restores the default cursor on every exit from the Try, including the
        ' Exit Function calls in the Catch blocks.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sBatchNum As String
            Dim sUserID As String
            Dim sPasswd As String
            Dim sPostData As String
            Dim strPostResults As String

            ' Every ID read into an Int16 goes through CShort or CType, so the text must fit
            ' -32768 to 32767. "abc" or an empty box raises InvalidCastException and gets the
            ' "missing or malformed" message. "70000" raises OverflowException instead, which
            ' falls to the general Catch.
            Dim sClientID As Int16
            Dim sSiteID As Int16
            Dim sPriceID As Int16
            Dim sClientPassword As String
            Dim sVer As String
            Dim sProduct As String
            Dim sKey As String
            Dim sXMLData As String

            Dim sBatchID As Int16
            Dim sEndDate As String
            Dim sStartDate As String
            Dim sSearchXML As String
            Dim sMaxRecCnt As Int16
            Dim bReportRecordCountOnly As Boolean

            Dim GatewayID As Int16
            Dim DefaultFileName As String

            ' Dispatch matches the designer Name of each tab page. If a page is renamed without
            ' updating its Case string, no call is made and oRetNode stays Nothing.
            Select Case tabMainMenu.SelectedTab.Name
                Case "tabTransact"
                    Select Case tab_Transact.SelectedTab.Name
                        Case "tabTransact_CloseBatch"
                            sUserID = txt_Trans_CloseBatch_UserID.Text
                            sPasswd = txt_Trans_CloseBatch_Pwd.Text
                            sBatchNum = txt_Trans_CloseBatch_BatchNum.Text
                            sSiteID = CShort(txt_Trans_CloseBatch_SiteID.Text)

                            oRetNode = ws.CloseBatch(sUserID, sPasswd, sSiteID, sBatchNum)
                        Case "tabTransact_PostHTTP"
                            sPostData = txt_Trans_PostHTTP_PostData.Text
                            strPostResults = ws.PostHTTP(sPostData)
                            ' The answer is text, not a node, so it is shown in the XML Text view.
                            txtXMLResults.Text = strPostResults
                            tabResultsView.SelectedTab = tabView_XMLText
                        Case "tabTransact_PostXML"
                            sClientID = CShort(txt_Trans_PostXML_ClientID.Text)
                            sSiteID = CShort(txt_Trans_PostXML_SiteID.Text)
                            sPriceID = CShort(txt_Trans_PostXML_PriceID.Text)
                            sClientPassword = txt_Trans_PostXML_Pwd.Text
                            sVer = txt_Trans_PostXML_Ver.Text
                            sProduct = txt_Trans_PostXML_Product.Text
                            sKey = txt_Trans_PostXML_Key.Text
                            sXMLData = txt_Trans_PostXML_XMLData.Text

                            oRetNode = ws.PostXML(sClientID, sSiteID, sPriceID, sClientPassword, sVer, sProduct, sKey, sXMLData)
                    End Select
                Case "tabReport"
                    Select Case tab_Report.SelectedTab.Name
                        Case "tabReport_GetBatchHistory"
                            sUserID = txt_Report_GetBatchHistory_UserID.Text
                            sPasswd = txt_Report_GetBatchHistory_Pwd.Text
                            sSiteID = CShort(txt_Report_GetBatchHistory_SiteID.Text)
                            sStartDate = txt_Report_GetBatchHistory_StartDate.Text
                            sEndDate = txt_Report_GetBatchHistory_EndDate.Text

                            oRetNode = wsReport.GetBatchHistory(sUserID, sPasswd, sSiteID, sStartDate, sEndDate)
                        Case "tabReport_GetClosedBatchTransactions"
                            sUserID = txt_Report_GetClosedBatchTrans_UserID.Text
                            sPasswd = txt_Report_GetClosedBatchTrans_Pwd.Text
                            sSiteID = CShort(txt_Report_GetClosedBatchTrans_SiteID.Text)
                            sBatchID = CShort(txt_Report_GetClosedBatchTrans_BatchID.Text)

                            oRetNode = wsReport.GetClosedBatchTransactions(sUserID, sPasswd, sSiteID, sBatchID)
                        Case "tabReport_GetOpenAuths"
                            sUserID = txt_Report_GetOpenAuths_UserID.Text
                            sPasswd = txt_Report_GetOpenAuths_Pwd.Text
                            sSiteID = CShort(txt_Report_GetOpenAuths_SiteID.Text)
                            sStartDate = txt_Report_GetOpenAuths_StartDate.Text
                            sEndDate = txt_Report_GetOpenAuths_EndDate.Text

                            ' Only this report converts its dates with CDate, so text that cannot
                            ' be parsed as a date raises InvalidCastException before the call.
                            ' GetBatchHistory receives its dates as raw text.
                            oRetNode = wsReport.GetOpenAuths(sUserID, sPasswd, sSiteID, CDate(sStartDate), CDate(sEndDate))
                        Case "tabReport_GetOpenBatch"
                            sUserID = txt_Report_GetOpenBatch_UserID.Text
                            sPasswd = txt_Report_GetOpenBatch_Pwd.Text
                            sSiteID = CShort(txt_Report_GetOpenBatch_SiteID.Text)

                            oRetNode = wsReport.GetOpenBatch(sUserID, sPasswd, sSiteID)
                        Case "tabReport_GetTransactionDetails"
                            sUserID = txt_Report_GetTransDetails_UserID.Text
                            sPasswd = txt_Report_GetTransDetails_Pwd.Text
                            GatewayID = CShort(txt_Report_GetTransDetails_GatewayID.Text)

                            oRetNode = wsReport.GetTransactionDetails(sUserID, sPasswd, GatewayID)
                        Case "tabReport_SearchTransactions"
                            sUserID = txt_Report_SearchTrans_UserID.Text
                            sPasswd = txt_Report_SearchTrans_Pwd.Text
                            sMaxRecCnt = CShort(txt_Report_SearchTrans_MaxRecs.Text)
                            ' The checkbox value goes straight to the service as the flag asking
                            ' for a record count only.
                            bReportRecordCountOnly = chk_Report_SearchTrans_RecCountOnly.Checked
                            sSearchXML = txt_Report_SearchTrans_SearchXML.Text

                            oRetNode = wsReport.SearchTransactions(sUserID, sPasswd, bReportRecordCountOnly, sMaxRecCnt, sSearchXML)
                    End Select
                Case "tabImages"
                    Select Case tab_Image.SelectedTab.Name
                        Case "tabImages_DownloadImage"
                            sUserID = txt_Images_DLImage_UserID.Text
                            sPasswd = txt_Images_DLImage_Pwd.Text
                            DefaultFileName = txt_Images_DLImage_DefFileName.Text
                            GatewayID = CShort(txt_Images_DLImage_GatewayID.Text)

                            oRetNode = wsImages.DownloadImage(sUserID, sPasswd, GatewayID, DefaultFileName)
                        Case "tabImages_DownloadSignature"
                            sUserID = txt_Images_DLSig_UserID.Text
                            sPasswd = txt_Images_DLSig_Pwd.Text
                            ' CType to Int16 converts text the same way CShort does elsewhere.
                            GatewayID = CType(txt_Images_DLSig_GatewayID.Text, Int16)
                            oRetNode = wsImages.DownloadSignature(sUserID, sPasswd, GatewayID)
                        Case "tabImages_UploadImage"
                        Case "tabImages_UploadSignature"
                            sUserID = txt_Images_ULSig_UserID.Text
                            sPasswd = txt_Images_ULSig_Pwd.Text
                            GatewayID = CShort(txt_Images_ULSig_GatewayID.Text)
                            Dim sSigData As String = txt_Images_ULSig_SigData.Text
                            oRetNode = wsImages.UploadSignature(sUserID, sPasswd, GatewayID, sSigData)
                    End Select
                Case Else
                    oRetNode = Nothing
            End Select

            ' PostHTTP, and any tab that made no call, reaches here with oRetNode still Nothing.
            ' The function stops, and PostHTTP's text stays in txtXMLResults because clearing
            ' happened before the call.
            If IsNothing(oRetNode) Then
                Me.Cursor = Cursors.Default
                Exit Function
            End If

            ' ReadXml infers tables from the reply's element structure. Each repeating nested
            ' element becomes its own table, so one reply can yield several tables.
            Dim objStringReader As StringReader = New StringReader(oRetNode.OuterXml)
            Dim ds As DataSet = New DataSet
            ds.ReadXml(objStringReader)

            ' GetXml renders the DataSet back to XML, so this view shows the data as parsed rather
            ' than the raw reply.
            txtXMLResults.Text = ds.GetXml
            ' Requires a "reply" table with at least one row and all four columns. If any is
            ' missing, the exception lands in the general Catch with oRetNode set, so the reply's own
            ' text is shown as the error.
            txt_Response_Response.Text = ds.Tables("reply").Rows(0).Item("response").ToString
            txt_Response_Code.Text = ds.Tables("reply").Rows(0).Item("responsecode").ToString
            txt_Response_Desc.Text = ds.Tables("reply").Rows(0).Item("description").ToString
            txt_Response_URL.Text = ds.Tables("reply").Rows(0).Item("responseurl").ToString

            ' The grid binds to the whole DataSet, and DataMember then picks which table it shows.
            dgShowResults.DataSource = ds

            If ds.Tables.Count > 1 Then
                ' The last inferred table is taken as the result rows. For example, tables reply
                ' and item give Count 2, so the grid shows index 1, item, and the label reads its
                ' row count.
                dgShowResults.DataMember = ds.Tables(ds.Tables.Count - 1).TableName
                tabResultsView.SelectedTab = tabView_DataGrid
                With lblRowsCount
                    .Text = "Rows: " & ds.Tables(ds.Tables.Count - 1).Rows.Count
                    .Visible = True
                End With
            Else
                ' A reply with no result table switches the results view to Response.
                tabResultsView.SelectedTab = tabView_Response
            End If

            ds = Nothing

        Catch ex As InvalidCastException
            ' Bad conversions of form input land here before any call is made, so oRetNode is
            ' still Nothing.
            MsgBox("Error: Missing or malformed data!" & vbCrLf & ex.Message, MsgBoxStyle.Information, "Error Occurred")
            Exit Function
        Catch ex As Exception
            ' With no reply the exception message is shown. With a reply that has no text, the
            ' message is still shown under a different heading. Otherwise the reply's InnerText,
            ' all its descendant text joined without separators, replaces the exception message.
            If IsNothing(oRetNode) Then
                MsgBox("Error: Retrieving Data: " & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
            ElseIf oRetNode.InnerText = String.Empty Then
                MsgBox("Error: Cannot execute call." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
            Else         'if xml.innertext <> string.empty then
                MsgBox("Error: " & oRetNode.InnerText, MsgBoxStyle.Critical, "Error")
            End If
            Exit Function
        Finally
            ' Runs after every path through the Try, including the Exit Function calls above, so
            ' the cursor never stays on the wait cursor.
            wsReport = Nothing
            ws = Nothing
            wsImages = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        Try
            ' Catches exceptions raised outside CallWebService's own Try, such as from the proxy
            ' constructors or ClearResults.
            CallWebService()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Error Occurred")
            Exit Sub
        End Try
    End Sub

    Private Sub btnClearData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearData.Click
        ClearResults()
    End Sub

    ''' <summary>
    ''' Resets every output CallWebService writes, including unbinding the grid and hiding the row
    ''' count, so both the Execute path and the Clear button start from the same empty state.
    ''' </summary>
    Private Sub ClearResults()

        dgShowResults.DataSource = Nothing
        lblRowsCount.Visible = False

        txt_Response_URL.Text = String.Empty
        txt_Response_Response.Text = String.Empty
        txt_Response_Desc.Text = String.Empty
        txt_Response_Code.Text = String.Empty

        txtXMLResults.Text = String.Empty

    End Sub

    ''' <summary>
    ''' End stops the application at once without raising the form's closing events.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        End
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing appSettings key yields Nothing, which a TextBox shows as empty text. Only the
        ' CloseBatch and PostXML tabs receive these values.
        mTestUserID = System.Configuration.ConfigurationSettings.AppSettings("TestUserID")
        mTestUserPW = System.Configuration.ConfigurationSettings.AppSettings("TestUserPW")

        mClientID = System.Configuration.ConfigurationSettings.AppSettings("ClientID")
        mSiteID = System.Configuration.ConfigurationSettings.AppSettings("SiteID")
        mPriceID = System.Configuration.ConfigurationSettings.AppSettings("PriceID")
        mPassword = System.Configuration.ConfigurationSettings.AppSettings("Password")
        mProduct = System.Configuration.ConfigurationSettings.AppSettings("Product")
        mVer = System.Configuration.ConfigurationSettings.AppSettings("Ver")
        mKey = System.Configuration.ConfigurationSettings.AppSettings("Key")

        txt_Trans_CloseBatch_UserID.Text = mTestUserID
        txt_Trans_CloseBatch_Pwd.Text = mTestUserPW

        txt_Trans_PostXML_ClientID.Text = mClientID
        txt_Trans_PostXML_SiteID.Text = mSiteID
        txt_Trans_PostXML_PriceID.Text = mPriceID
        txt_Trans_PostXML_Pwd.Text = mPassword
        txt_Trans_PostXML_Ver.Text = mVer
        txt_Trans_PostXML_Product.Text = mProduct
        txt_Trans_PostXML_Key.Text = mKey
    End Sub

    Private Sub tab_Transact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab_Transact.Click
        ' Strips the prefix from the selected page's name, so tabTransact_CloseBatch shows as
        ' CloseBatch. This runs on Click, not on every change of selection.
        lblTransact_TabDescription.Text = Replace(tab_Transact.SelectedTab.Name, "tabTransact_", String.Empty)
    End Sub

    Private Sub tab_Report_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab_Report.Click
        lblReport_TabDescription.Text = Replace(tab_Report.SelectedTab.Name, "tabReport_", String.Empty)
    End Sub

    Private Sub tab_Image_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab_Image.Click
        lblImages_TabDescription.Text = Replace(tab_Image.SelectedTab.Name, "tabImages_", String.Empty)
    End Sub

    Private Sub btnLoadXML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadXML.Click
        ' Three filter pairs, with XML files listed first as the default choice.
        OpenFileDialog1.Filter = "XML Files (*.xml)|*.xml|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        OpenFileDialog1.Title = "Select an XML File"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim sFilename As String
            Try
                sFilename = OpenFileDialog1.FileName
                Dim objReader As StreamReader = New StreamReader(sFilename)

                ' The whole file becomes the PostXML request body. Read failures are reported in a
                ' message box, and the box keeps its old text.
                txt_Trans_PostXML_XMLData.Text = objReader.ReadToEnd
                objReader.Close()
            Catch ex As Exception
                MsgBox("Error: " & ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "File Read Error")
            End Try
        End If
    End Sub

End Class
