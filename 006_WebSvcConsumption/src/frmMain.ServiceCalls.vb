' Drives a desktop test form for three web service proxies: the selected pair of tabs picks one
' transaction, report or image method, and that method's arguments come straight from the tab's
' text boxes and option buttons. CallWebService makes the call and, when an XmlNode comes back,
' loads it into a DataSet. From that DataSet it fills the raw XML box, four response fields from
' the reply table, and a grid bound to the last table. ClearResults empties those outputs before
' every call and when the Clear button is clicked. The load handler fills several input boxes from
' application settings, and the tab click handlers keep each group's caption in step with its
' selected sub-tab.
#Region "Imports Statements"
Imports System.IO
Imports System.Xml
#End Region


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Web Service Calls"
	''' <summary>
	''' Runs one web service call, chosen first by the outer tab's Name and then by its inner tab's
	''' Name, so renaming a tab page in the designer quietly turns its choice into a no-op. Each
	''' branch sets oRetNode, and the shared code after the Select turns that node into the
	''' displayed results; a branch that leaves it Nothing ends the call with nothing more shown.
	''' </summary>
	Private Sub CallWebService()

        ' Clearing first means a failed or empty call never leaves the previous call's output on
        ' screen.
        ClearResults()

        ' All three proxies are built before the Try, so an exception while constructing one
        ' escapes to the handler in btnExecute_Click rather than to the Catch blocks below, and
        ' the cursor has not yet been changed.
        Dim WSReports As WSReport.reports = New WSReport.reports
        Dim WSTransact As WSTransaction.transact = New WSTransaction.transact
        Dim WSImages As WSImages.images = New WSImages.images

        ' The Finally block restores this cursor on every exit from the Try, including the Exit
        ' Sub statements.
        Me.Cursor = Cursors.WaitCursor

        ' Starting as Nothing lets the early exit and the general Catch tell whether a reply node
        ' was ever received.
        Dim oRetNode As XmlNode = Nothing

        Try

            ' Each outer case nests a second Select on that group's own tab control, so a call
            ' needs both names to match.
            Select Case tabMainMenu.SelectedTab.Name
                Case "tabTransact"

                    Select Case tab_Transact.SelectedTab.Name

                        Case "tabTransact_CloseBatch"
                            ' close batch
                            Dim UserID, Pass, BatchID As String
                            Dim SiteID As Integer

                            UserID = txt_Trans_CloseBatch_UserID.Text
                            Pass = txt_Trans_CloseBatch_Pwd.Text
                            BatchID = txt_Trans_CloseBatch_BatchNum.Text
                            ' Assigning Text to an Integer relies on VB's implicit conversion: "
                            ' 42" becomes 42, while an empty or non-numeric box throws
                            ' InvalidCastException, which the first Catch reports as missing or
                            ' malformed data.
                            SiteID = txt_Trans_CloseBatch_SiteID.Text

                            ' SiteID is passed before BatchID, the order the service method takes,
                            ' not the order the boxes are read.
                            oRetNode = WSTransact.CloseBatch(UserID, Pass, SiteID, BatchID)

                        Case "tabTransact_PostHTTP"
                            ' posthttp
                            Dim Data, RetData As String

                            Data = txt_Trans_PostHTTP_PostData.Text
                            ' This method returns a plain string, so oRetNode stays Nothing and
                            ' the reply is shown as text in the XML Text view.
                            RetData = WSTransact.PostHTTP(Data)
                            ' Because oRetNode stays Nothing, the early exit after the Select
                            ' leaves this text and this tab selection in place.
                            txtXMLResults.Text = RetData
                            tabResultsView.SelectedTab = tabView_XMLText

                        Case "tabTransact_PostXML"
                            ' postxml
                            Dim ClientID, SiteID, PriceID As Integer
                            Dim UserPwd, Ver, Product, Key, XMLData As String

                            ' Three fields here go through the same implicit Integer conversion,
                            ' so a blank ClientID, SiteID or PriceID box stops the call before
                            ' PostXML is sent.
                            ClientID = txt_Trans_PostXML_ClientID.Text
                            SiteID = txt_Trans_PostXML_SiteID.Text
                            PriceID = txt_Trans_PostXML_PriceID.Text
                            UserPwd = txt_Trans_PostXML_Pwd.Text
                            Ver = txt_Trans_PostXML_Ver.Text
                            Product = txt_Trans_PostXML_Product.Text
                            Key = txt_Trans_PostXML_Key.Text
                            XMLData = txt_Trans_PostXML_XMLData.Text

                            oRetNode = WSTransact.PostXML(ClientID, SiteID, PriceID, UserPwd, _
                                        Ver, Product, Key, XMLData)

                        ' Leaves oRetNode Nothing, so no call is made and the method leaves
                        ' through the early exit.
                        Case Else

                            ' nothing can run

                    End Select

                    ' Only the proxy for the chosen group is used; this clears the local reference
                    ' to it.
                    WSTransact = Nothing

                Case "tabReport"

                    Select Case tab_Report.SelectedTab.Name

                        Case "tabReport_GetBatchHistory"
                            ' getbatchhistory
                            Dim UserID, Pass, SiteID, StartDate, EndDate As String

                            UserID = txt_Report_GetBatchHistory_UserID.Text
                            Pass = txt_Report_GetBatchHistory_Pwd.Text
                            SiteID = txt_Report_GetBatchHistory_SiteID.Text
                            StartDate = txt_Report_GetBatchHistory_StartDate.Text
                            EndDate = txt_Report_GetBatchHistory_EndDate.Text

                            oRetNode = WSReports.GetBatchHistory(UserID, Pass, SiteID, _
                                                    StartDate, EndDate)

                        Case "tabReport_GetClosedBatchTransactions"
                            ' GetClosedBatchTransactions
                            Dim UserID, UserPwd, SiteID, BatchID As String

                            UserID = txt_Report_GetClosedBatchTrans_UserID.Text
                            UserPwd = txt_Report_GetClosedBatchTrans_Pwd.Text
                            SiteID = txt_Report_GetClosedBatchTrans_SiteID.Text
                            BatchID = txt_Report_GetClosedBatchTrans_BatchID.Text

                            oRetNode = WSReports.GetClosedBatchTransactions(UserID, UserPwd, _
                                            SiteID, BatchID)

                        Case "tabReport_GetOpenAuths"
                            ' GetOpenAuths
                            Dim UserID, Pass, SiteID, SDate, EDate As String

                            UserID = txt_Report_GetOpenAuths_UserID.Text
                            Pass = txt_Report_GetOpenAuths_Pwd.Text
                            SiteID = txt_Report_GetOpenAuths_SiteID.Text
                            SDate = txt_Report_GetOpenAuths_StartDate.Text
                            EDate = txt_Report_GetOpenAuths_EndDate.Text

                            oRetNode = WSReports.GetOpenAuths(UserID, Pass, SiteID, _
                                            SDate, EDate)

                        Case "tabReport_GetOpenBatch"
                            ' GetOpenBatch
                            Dim UserID, Pass, SiteID As String

                            UserID = txt_Report_GetOpenBatch_UserID.Text
                            Pass = txt_Report_GetOpenBatch_Pwd.Text
                            SiteID = txt_Report_GetOpenBatch_SiteID.Text

                            oRetNode = WSReports.GetOpenBatch(UserID, Pass, SiteID)

                        Case "tabReport_GetTransactionDetails"
                            ' GetTransactionDetails
                            Dim UserID, Pass As String
                            Dim GatewayID As Integer

                            UserID = txt_Report_GetTransDetails_UserID.Text
                            Pass = txt_Report_GetTransDetails_Pwd.Text
                            ' GatewayID is converted to Integer the same way, so a blank gateway
                            ' box fails before the report call.
                            GatewayID = txt_Report_GetTransDetails_GatewayID.Text

                            oRetNode = WSReports.GetTransactionDetails(UserID, Pass, GatewayID)

                        Case "tabReport_SearchTransactions"
                            ' SearchTransactions
                            Dim UserID, Pass, SearchXML, SDate, EDate As String
                            Dim MaxRecords As Integer
                            Dim RecCntOnly As Boolean

                            UserID = txt_Report_SearchTrans_UserID.Text
                            Pass = txt_Report_SearchTrans_Pwd.Text
                            ' MaxRecords uses the implicit Integer conversion: "100" passes, while
                            ' "100 rows" throws InvalidCastException.
                            MaxRecords = txt_Report_SearchTrans_MaxRecs.Text
                            RecCntOnly = chk_Report_SearchTrans_RecCountOnly.Checked
                            SearchXML = txt_Report_SearchTrans_SearchXML.Text
                            SDate = txt_Report_SearchTrans_StartDate.Text
                            EDate = txt_Report_SearchTrans_EndDate.Text

                            ' The service takes RecCntOnly before MaxRecords, the reverse of the
                            ' order the fields are read.
                            oRetNode = WSReports.SearchTransactions(UserID, Pass, RecCntOnly, MaxRecords, _
                                            SDate, EDate, SearchXML)

                        Case "tabReport_GetBatchHistory2"
                            ' GetBatchHistory
                            Dim UserID, Pass, SiteID, StartDate, EndDate As String

                            UserID = txt_Report_GetBatchHistory2_UserID.Text
                            Pass = txt_Report_GetBatchHistory2_Pwd.Text
                            SiteID = txt_Report_GetBatchHistory2_SiteID.Text
                            StartDate = txt_Report_GetBatchHistory2_StartDate.Text
                            EndDate = txt_Report_GetBatchHistory2_EndDate.Text

                            oRetNode = WSReports.GetBatchHistory2(UserID, Pass, SiteID, _
                                                    StartDate, EndDate)

                        Case "tabReport_GetBatchSummary"
                            ' GetBatchSummary
                            Dim UserID, Pass, SiteID, StartDate, EndDate As String

                            UserID = txt_Report_GetBatchSummary_UserID.Text
                            Pass = txt_Report_GetBatchSummary_Pwd.Text
                            SiteID = txt_Report_GetBatchSummary_SiteID.Text
                            StartDate = txt_Report_GetBatchSummary_StartDate.Text
                            EndDate = txt_Report_GetBatchSummary_EndDate.Text

                            oRetNode = WSReports.GetBatchSummary(UserID, Pass, SiteID, _
                                                    StartDate, EndDate)

                        Case "tabReport_GetDailySummary"
                            ' getdailysummary
                            Dim UserID, Pass, SiteID, StartDate, EndDate As String
                            Dim MetaBank, Bank, Client As String

                            UserID = txt_Report_GetDailySummary_UserID.Text
                            Pass = txt_Report_GetDailySummary_Pwd.Text
                            MetaBank = txt_Report_GetDailySummary_MetaBankID.Text
                            Bank = txt_Report_GetDailySummary_BankID.Text
                            Client = txt_Report_GetDailySummary_ClientID.Text
                            SiteID = txt_Report_GetDailySummary_SiteID.Text
                            StartDate = txt_Report_GetDailySummary_StartDate.Text
                            EndDate = txt_Report_GetDailySummary_EndDate.Text

                            ' The eight strings go in the order user, password, MetaBank, Bank,
                            ' Client, site, then the two dates; keep this order if fields are
                            ' added.
                            oRetNode = WSReports.GetDailySummary(UserID, Pass, MetaBank, _
                                        Bank, Client, SiteID, StartDate, EndDate)

                        Case Else

                    End Select

                    WSReports = Nothing

                Case "tabImages"

                    Select Case tab_Image.SelectedTab.Name

                        Case "tabImages_DownloadCheck"
                            ' downloadcheck
                            Dim UserID, Pwd As String
                            Dim GatewayID As Integer

                            UserID = txt_Images_DLImage_UserID.Text
                            Pwd = txt_Images_DLImage_Pwd.Text
                            ' Each image branch converts GatewayID to Integer the same way, so a
                            ' blank gateway box fails before the service is reached.
                            GatewayID = txt_Images_DLImage_GatewayID.Text

                            oRetNode = WSImages.DownloadCheck(UserID, Pwd, GatewayID)

                        Case "tabImages_DownloadSignature"
                            ' DownloadSig
                            Dim UserID, Pwd As String
                            Dim GatewayID As Integer

                            UserID = txt_Images_DLSig_UserID.Text
                            Pwd = txt_Images_DLSig_Pwd.Text
                            GatewayID = txt_Images_DLSig_GatewayID.Text

                            oRetNode = WSImages.DownloadSignature(UserID, Pwd, _
                                        GatewayID)

                        Case "tabImages_DownloadReceipt"
                            ' Download Receipt
                            Dim UserID, Pwd As String
                            Dim GatewayID As Integer

                            UserID = txt_Images_DLRec_UserID.Text
                            Pwd = txt_Images_DLRec_Pwd.Text
                            GatewayID = txt_Images_DLRec_GatewayID.Text

                            oRetNode = WSImages.DownloadReceipt(UserID, Pwd, _
                                        GatewayID)

                        Case "tabImages_UploadCheck"
                            ' upload check
                            Dim UserID, Pass, ReceiptData, FileType As String
                            Dim SiteID, GatewayID As Integer

                            UserID = txt_Images_ULChk_UserID.Text
                            Pass = txt_Images_ULChk_Pass.Text
                            SiteID = txt_Images_ULChk_SiteID.Text
                            GatewayID = txt_Images_ULChk_GatewayID.Text
                            ' The first two option buttons choose "T" or "J"; when neither is
                            ' checked the code falls back to "B", so a third button needs no test
                            ' of its own.
                            If rdo_Images_ULChk_FileType.Checked Then
                                FileType = "T"
                            ElseIf rdo_Images_ULChk_FileType1.Checked Then
                                FileType = "J"
                            Else
                                FileType = "B"
                            End If
                            ReceiptData = txt_Images_ULChk_ReceiptData.Text

                            oRetNode = WSImages.UploadCheck(UserID, Pass, SiteID, GatewayID, _
                                        FileType, ReceiptData)

                        Case "tabImages_UploadSignature"

                            ' upload signature
                            Dim UserID, Pwd, SigData As String
                            Dim SiteID, GatewayID, FileType As Integer

                            UserID = txt_Images_ULSig_UserID.Text
                            Pwd = txt_Images_ULSig_Pwd.Text
                            SiteID = txt_Images_ULSig_SiteID.Text
                            GatewayID = txt_Images_ULSig_GatewayID.Text
                            If rdo_Images_ULSig_FileType.Checked Then
                                FileType = 1    'JPEG file type (default)
                            ElseIf rdo_Images_ULSig_FileType1.Checked Then
                                FileType = 2    'TIF file type
                            Else
                                FileType = 3    'GIF file type
                            End If
                            SigData = txt_Images_ULSig_SigData.Text
                            ' FileType is an Integer here only to pick among 1, 2 and 3; ToString
                            ' sends it as text, so the TIF button yields "2".
                            oRetNode = WSImages.UploadSignature(UserID, Pwd, SiteID, GatewayID, _
                                        FileType.ToString(), SigData)

                        Case "tabImages_UploadReceipt"
                            ' UploadReceipt
                            Dim UserID, Pwd, ReceiptData, FileType As String
                            Dim SiteID, GatewayID As Integer

                            UserID = txt_Images_ULRec_UserID.Text
                            Pwd = txt_Images_ULRec_Pass.Text
                            SiteID = txt_Images_ULRec_SiteID.Text
                            GatewayID = txt_Images_ULRec_GatewayID.Text

                            '    Desc                 Type
                            'HTML file format         H
                            'TIF file format          T
                            'XML Confirmation File    X
                            'JPEG file format         P
                            'PDF file format          J
                            'Binary file               
                            'ASCII receipt                               A
                            'GIF file format          G

                            If rdo_Images_ULRec_FileFormat.Checked Then
                                ' The option buttons are tested in order and the first checked one
                                ' wins; if none of the first seven is checked, "G" is sent.
                                FileType = "H"
                            ElseIf rdo_Images_ULRec_FileFormat1.Checked Then
                                FileType = "T"
                            ElseIf rdo_Images_ULRec_FileFormat2.Checked Then
                                FileType = "X"
                            ElseIf rdo_Images_ULRec_FileFormat3.Checked Then
                                FileType = "J"
                            ElseIf rdo_Images_ULRec_FileFormat4.Checked Then
                                FileType = "P"
                            ElseIf rdo_Images_ULRec_FileFormat5.Checked Then
                                FileType = "B"
                            ElseIf rdo_Images_ULRec_FileFormat6.Checked Then
                                FileType = "A"
                            Else
                                FileType = "G"
                            End If

                            ReceiptData = txt_Images_ULRec_ReceiptData.Text

                            oRetNode = WSImages.UploadReceipt(UserID, Pwd, SiteID, GatewayID, _
                                        FileType, ReceiptData)

                        Case Else

                    End Select

                    WSImages = Nothing

                ' An outer tab outside the three groups makes no call.
                Case Else

                    oRetNode = Nothing

            End Select

            ' Reached with Nothing after PostHTTP, after any unmatched tab, or when a service
            ' returns Nothing; Exit Sub still runs the Finally block.
            If IsNothing(oRetNode) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'create a text reader to read the nodes outer xml.  
            Dim ReplyNodeReader As New System.IO.StringReader(oRetNode.OuterXml)

            ' create a dataset and load the XML that was returned
            Dim dsFillData As New DataSet()
            ' ReadXml builds tables and columns from the reply's element structure; the lines
            ' below expect one of those tables to be named "reply" and to have at least one row.
            dsFillData.ReadXml(ReplyNodeReader)

            ' Put the entire returned XML into a results textbox 
            txtXMLResults.Text = dsFillData.GetXml

            ' Each lookup needs a "reply" table whose first row has this column; a missing table,
            ' row or column makes the lookup throw, and the general Catch then shows the node's
            ' inner text when there is any.
            txt_Response_Response.Text = dsFillData.Tables("reply").Rows(0)("response").ToString
            txt_Response_Code.Text = dsFillData.Tables("reply").Rows(0)("responsecode").ToString
            txt_Response_Desc.Text = dsFillData.Tables("reply").Rows(0)("description").ToString
            txt_Response_URL.Text = dsFillData.Tables("reply").Rows(0)("responseurl").ToString

            ' load the dataset into a datagrid
            dgShowResults.DataSource = dsFillData

            ' More than one table means the reply carried rows beyond the reply fields, and the
            ' grid shows the last table: with two tables, Count - 1 = 1 selects the second.
            If dsFillData.Tables.Count > 1 Then
                dgShowResults.DataMember = dsFillData.Tables(dsFillData.Tables.Count - 1).TableName
                tabResultsView.SelectedTab = tabView_DataGrid
                With lblRowsCount
                    .Text = "Rows: " & dsFillData.Tables(dsFillData.Tables.Count - 1).Rows.Count
                    .Visible = True
                End With
            Else
                ' With only the reply table there are no rows to list, so the results view
                ' switches to Response instead of the grid.
                tabResultsView.SelectedTab = tabView_Response
            End If

            ' This clears only the local reference; the grid still holds the DataSet as its data
            ' source.
            dsFillData = Nothing
        Catch ex As InvalidCastException
            ' Listed before the general Catch because a specific exception type must come before
            ' Exception to be reachable; here it comes from converting a blank or non-numeric box
            ' to Integer.
            MsgBox("Error: Missing or malformed data!" + vbCrLf + ex.Message, MsgBoxStyle.Information, "Error Occurred")
        Catch ex As Exception
            ' A Nothing node means the failure happened while reading inputs or calling the
            ' service, so only the exception message can be shown.
            If IsNothing(oRetNode) Then
                MsgBox("Error: Retrieving Data: " + vbCrLf + ex.Message, MsgBoxStyle.Critical, "Error")
            ElseIf oRetNode.InnerText <> String.Empty Then
                MsgBox("Error: " & oRetNode.InnerText, MsgBoxStyle.Critical, "Error")
            Else
                ' An empty reply node leaves only the exception message to report.
                MsgBox("Error: Cannot execute call." + vbCrLf + ex.Message, MsgBoxStyle.Critical, "Error")
            End If
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' This handler catches only what escapes CallWebService's own Try, such as a failure while
    ''' building a proxy or clearing results.
    ''' </summary>
    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        Try
            CallWebService()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Error Occurred")
        End Try
    End Sub

    ''' <summary>
    ''' Clears output only; the input boxes keep their values for the next call.
    ''' </summary>
    Private Sub btnClearData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearData.Click
        ClearResults()
    End Sub

    ''' <summary>
    ''' Resets every output control that CallWebService fills, including hiding the row count label
    ''' that is shown only for multi-table replies.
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
    ''' End stops the whole program at once rather than just closing this form.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        End
    End Sub

    ''' <summary>
    ''' Copies appSettings entries into the m-prefixed fields and from them into the PostXML,
    ''' CloseBatch and GetBatchHistory inputs; every other tab starts blank.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '  set app variables
        mClientID = System.Configuration.ConfigurationSettings.AppSettings("ClientID")
        mSiteID = System.Configuration.ConfigurationSettings.AppSettings("SiteID")
        mPriceID = System.Configuration.ConfigurationSettings.AppSettings("PriceID")
        mPassword = System.Configuration.ConfigurationSettings.AppSettings("Password")
        mProduct = System.Configuration.ConfigurationSettings.AppSettings("Product")
        mVer = System.Configuration.ConfigurationSettings.AppSettings("Ver")
        mKey = System.Configuration.ConfigurationSettings.AppSettings("Key")

        ' set screen variables
        txt_Trans_PostXML_ClientID.Text = mClientID
        ' The client ID also serves as the user ID on the CloseBatch and GetBatchHistory tabs, and
        ' the same password fills all three tabs.
        txt_Report_GetBatchHistory_UserID.Text = mClientID
        txt_Trans_CloseBatch_UserID.Text = mClientID
        txt_Trans_PostXML_SiteID.Text = mSiteID
        txt_Report_GetBatchHistory_SiteID.Text = mSiteID
        txt_Trans_CloseBatch_SiteID.Text = mSiteID
        txt_Trans_PostXML_PriceID.Text = mPriceID
        txt_Trans_PostXML_Pwd.Text = mPassword
        txt_Report_GetBatchHistory_Pwd.Text = mPassword
        txt_Trans_CloseBatch_Pwd.Text = mPassword
        txt_Trans_PostXML_Ver.Text = mVer
        txt_Trans_PostXML_Product.Text = mProduct
        txt_Trans_PostXML_Key.Text = mKey

        'Set initial screen data.
        txt_Trans_PostXML_XMLData.Text = System.Configuration.ConfigurationSettings.AppSettings("txt_Trans_PostXML_XMLData.Text")

        ' The notice is modal, so the rest of the load handler waits until it is dismissed.
        MsgBox("NOTE: This application does not do error checking on input " & _
                "for correct data existance in fields. It is not designed to " & _
                "be an actual production application. " & _
                "It's only purpose is to demonstrate coding techniques and give " & _
                "generic programming examples that are necessary in performing " & _
                "transactions using the WEB services. Code designed for actual " & _
                "use should test all input fields for proper content before " & _
                "calling each WEB service method.", MsgBoxStyle.Information, "NOTE")


        ' Runs after the notice closes and activates the transaction tab page.
        tabTransact.Select()

    End Sub

    ''' <summary>
    ''' The caption follows the clicked sub-tab, so "tabTransact_PostXML" becomes "PostXML"; the
    ''' report and image handlers do the same with their own prefixes.
    ''' </summary>
    Private Sub tab_Transact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_Transact.Click

        lblTransact_TabDescription.Text = Replace(tab_Transact.SelectedTab.Name, "tabTransact_", String.Empty)

    End Sub

    Private Sub tab_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_Report.Click

        lblReport_TabDescription.Text = Replace(tab_Report.SelectedTab.Name, "tabReport_", String.Empty)

    End Sub

    Private Sub tab_Image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_Image.Click

        lblImages_TabDescription.Text = Replace(tab_Image.SelectedTab.Name, "tabImages_", String.Empty)

    End Sub

    ''' <summary>
    ''' Loads a file's whole text into the PostXML data box, which the PostXML branch of
    ''' CallWebService sends as it stands.
    ''' </summary>
    Private Sub btnLoadXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadXML.Click

        Dim strFilename As String
        Dim sReader As StreamReader

        ' The filter offers XML, text and all files, with XML first as the default; cancelling the
        ' dialog does nothing.
        OpenFileDialog1.Filter = "XML Files (*.xml)|*.xml|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        OpenFileDialog1.Title = "Select an XML File"

        ' Show the OpenFileDialog
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Try
                ' Create an instance of StreamReader to read from a file.
                strFilename = OpenFileDialog1.FileName
                ' The box is assigned only after ReadToEnd succeeds, so a read error leaves the
                ' previous XML in place.
                sReader = New StreamReader(strFilename)
                'Read the Entire xml
                txt_Trans_PostXML_XMLData.Text = sReader.ReadToEnd()
                sReader.Close()

            Catch ex As Exception
                MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation, "File Read Error")
            End Try

        End If

    End Sub

#End Region


End Class
