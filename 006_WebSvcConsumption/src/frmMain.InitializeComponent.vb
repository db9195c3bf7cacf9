Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    '    Required by the Windows Form Designer
    '    Do not modify the following code with the
    '    Windows Form Designer.  The designer is used
    '    to place controls on the Form. Code written in
    '    the designer will be overwritten and will
    '    cause problems.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim AppReader As New System.Configuration.AppSettingsReader
        Me.tabMainMenu = New System.Windows.Forms.TabControl
        Me.tabTransact = New System.Windows.Forms.TabPage
        Me.lblTransact_TabDescription = New System.Windows.Forms.Label
        Me.tab_Transact = New System.Windows.Forms.TabControl
        Me.tabTransact_PostXML = New System.Windows.Forms.TabPage
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.btnLoadXML = New System.Windows.Forms.Button
        Me.txt_Trans_PostXML_Key = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_Product = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_Ver = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_XMLData = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_PriceID = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_SiteID = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_Pwd = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.txt_Trans_PostXML_ClientID = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.tabTransact_PostHTTP = New System.Windows.Forms.TabPage
        Me.GroupBox50 = New System.Windows.Forms.GroupBox
        Me.txt_Trans_PostHTTP_PostData = New System.Windows.Forms.TextBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.tabTransact_CloseBatch = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_Trans_CloseBatch_BatchNum = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Trans_CloseBatch_SiteID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.txt_Trans_CloseBatch_Pwd = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txt_Trans_CloseBatch_UserID = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.tabReport = New System.Windows.Forms.TabPage
        Me.lblReport_TabDescription = New System.Windows.Forms.Label
        Me.tab_Report = New System.Windows.Forms.TabControl
        Me.tabReport_GetBatchHistory = New System.Windows.Forms.TabPage
        Me.GroupBox60 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetBatchHistory_EndDate = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchHistory_SiteID = New System.Windows.Forms.TextBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchHistory_StartDate = New System.Windows.Forms.TextBox
        Me.Label169 = New System.Windows.Forms.Label
        Me.GroupBox62 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetBatchHistory_Pwd = New System.Windows.Forms.TextBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchHistory_UserID = New System.Windows.Forms.TextBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.tabReport_GetClosedBatchTransactions = New System.Windows.Forms.TabPage
        Me.GroupBox54 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetClosedBatchTrans_BatchID = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_Report_GetClosedBatchTrans_SiteID = New System.Windows.Forms.TextBox
        Me.Label149 = New System.Windows.Forms.Label
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetClosedBatchTrans_Pwd = New System.Windows.Forms.TextBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.txt_Report_GetClosedBatchTrans_UserID = New System.Windows.Forms.TextBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.tabReport_GetOpenAuths = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetOpenAuths_EndDate = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_Report_GetOpenAuths_SiteID = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_Report_GetOpenAuths_StartDate = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetOpenAuths_Pwd = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_Report_GetOpenAuths_UserID = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tabReport_GetOpenBatch = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetOpenBatch_SiteID = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetOpenBatch_Pwd = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txt_Report_GetOpenBatch_UserID = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.tabReport_SearchTransactions = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txt_Report_SearchTrans_EndDate = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txt_Report_SearchTrans_StartDate = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txt_Report_SearchTrans_SearchXML = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_Report_SearchTrans_MaxRecs = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.chk_Report_SearchTrans_RecCountOnly = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.txt_Report_SearchTrans_Pwd = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt_Report_SearchTrans_UserID = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.tabReport_GetTransactionDetails = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetTransDetails_GatewayID = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetTransDetails_Pwd = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_Report_GetTransDetails_UserID = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tabReport_GetBatchHistory2 = New System.Windows.Forms.TabPage
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetBatchHistory2_EndDate = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchHistory2_SiteID = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchHistory2_StartDate = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetBatchHistory2_Pwd = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchHistory2_UserID = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.tabReport_GetBatchSummary = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetBatchSummary_EndDate = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchSummary_SiteID = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchSummary_StartDate = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetBatchSummary_Pwd = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txt_Report_GetBatchSummary_UserID = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.tabReport_GetDailySummary = New System.Windows.Forms.TabPage
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txt_Report_GetDailySummary_MetaBankID = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.txt_Report_GetDailySummary_EndDate = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txt_Report_GetDailySummary_SiteID = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txt_Report_GetDailySummary_StartDate = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.txt_Report_GetDailySummary_Pwd = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txt_Report_GetDailySummary_UserID = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.tabImages = New System.Windows.Forms.TabPage
        Me.tab_Image = New System.Windows.Forms.TabControl
        Me.tabImages_DownloadSignature = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.txt_Images_DLSig_GatewayID = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.txt_Images_DLSig_Pwd = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txt_Images_DLSig_UserID = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.tabImages_DownloadCheck = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.txt_Images_DLImage_GatewayID = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.txt_Images_DLImage_Pwd = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt_Images_DLImage_UserID = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.tabImages_DownloadReceipt = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.txt_Images_DLRec_GatewayID = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.txt_Images_DLRec_Pwd = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txt_Images_DLRec_UserID = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.tabImages_UploadSignature = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.rdo_Images_ULSig_FileType2 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULSig_FileType1 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULSig_FileType = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.txt_Images_ULSig_SigData = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txt_Images_ULSig_GatewayID = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.txt_Images_ULSig_SiteID = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txt_Images_ULSig_Pwd = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txt_Images_ULSig_UserID = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.tabImages_UploadCheck = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.rdo_Images_ULChk_FileType2 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULChk_FileType1 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULChk_FileType = New System.Windows.Forms.RadioButton
        Me.Label27 = New System.Windows.Forms.Label
        Me.txt_Images_ULChk_ReceiptData = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txt_Images_ULChk_GatewayID = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.txt_Images_ULChk_SiteID = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txt_Images_ULChk_Pass = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txt_Images_ULChk_UserID = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.tabImages_UploadReceipt = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.rdo_Images_ULRec_FileFormat7 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat6 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat5 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat4 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat3 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat2 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat1 = New System.Windows.Forms.RadioButton
        Me.rdo_Images_ULRec_FileFormat = New System.Windows.Forms.RadioButton
        Me.Label50 = New System.Windows.Forms.Label
        Me.txt_Images_ULRec_ReceiptData = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txt_Images_ULRec_GatewayID = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.txt_Images_ULRec_SiteID = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txt_Images_ULRec_Pass = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txt_Images_ULRec_UserID = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.lblImages_TabDescription = New System.Windows.Forms.Label
        Me.dgShowResults = New System.Windows.Forms.DataGrid
        Me.btnExecute = New System.Windows.Forms.Button
        Me.btnQuit = New System.Windows.Forms.Button
        Me.btnClearData = New System.Windows.Forms.Button
        Me.lblRowsCount = New System.Windows.Forms.Label
        Me.grpButtons = New System.Windows.Forms.GroupBox
        Me.tabResultsView = New System.Windows.Forms.TabControl
        Me.tabView_DataGrid = New System.Windows.Forms.TabPage
        Me.tabView_XMLText = New System.Windows.Forms.TabPage
        Me.txtXMLResults = New System.Windows.Forms.TextBox
        Me.tabView_Response = New System.Windows.Forms.TabPage
        Me.GroupBox75 = New System.Windows.Forms.GroupBox
        Me.txt_Response_URL = New System.Windows.Forms.TextBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.txt_Response_Desc = New System.Windows.Forms.TextBox
        Me.Label216 = New System.Windows.Forms.Label
        Me.txt_Response_Code = New System.Windows.Forms.TextBox
        Me.Label214 = New System.Windows.Forms.Label
        Me.txt_Response_Response = New System.Windows.Forms.TextBox
        Me.Label215 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.txt_Report_GetDailySummary_BankID = New System.Windows.Forms.TextBox
        Me.txt_Report_GetDailySummary_ClientID = New System.Windows.Forms.TextBox
        Me.tabMainMenu.SuspendLayout()
        Me.tabTransact.SuspendLayout()
        Me.tab_Transact.SuspendLayout()
        Me.tabTransact_PostXML.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.tabTransact_PostHTTP.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.tabTransact_CloseBatch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.tabReport.SuspendLayout()
        Me.tab_Report.SuspendLayout()
        Me.tabReport_GetBatchHistory.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.tabReport_GetClosedBatchTransactions.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.tabReport_GetOpenAuths.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tabReport_GetOpenBatch.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tabReport_SearchTransactions.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tabReport_GetTransactionDetails.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tabReport_GetBatchHistory2.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.tabReport_GetBatchSummary.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.tabReport_GetDailySummary.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.tabImages.SuspendLayout()
        Me.tab_Image.SuspendLayout()
        Me.tabImages_DownloadSignature.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.tabImages_DownloadCheck.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.tabImages_DownloadReceipt.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.tabImages_UploadSignature.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.tabImages_UploadCheck.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.tabImages_UploadReceipt.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.dgShowResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpButtons.SuspendLayout()
        Me.tabResultsView.SuspendLayout()
        Me.tabView_DataGrid.SuspendLayout()
        Me.tabView_XMLText.SuspendLayout()
        Me.tabView_Response.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMainMenu
        '
        Me.tabMainMenu.Controls.Add(Me.tabTransact)
        Me.tabMainMenu.Controls.Add(Me.tabReport)
        Me.tabMainMenu.Controls.Add(Me.tabImages)
        Me.tabMainMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMainMenu.ItemSize = New System.Drawing.Size(164, 29)
        Me.tabMainMenu.Location = New System.Drawing.Point(8, 8)
        Me.tabMainMenu.Name = "tabMainMenu"
        Me.tabMainMenu.SelectedIndex = 0
        Me.tabMainMenu.Size = New System.Drawing.Size(832, 344)
        Me.tabMainMenu.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMainMenu.TabIndex = 3
        '
        'tabTransact
        '
        Me.tabTransact.Controls.Add(Me.lblTransact_TabDescription)
        Me.tabTransact.Controls.Add(Me.tab_Transact)
        Me.tabTransact.Location = New System.Drawing.Point(4, 33)
        Me.tabTransact.Name = "tabTransact"
        Me.tabTransact.Size = New System.Drawing.Size(824, 307)
        Me.tabTransact.TabIndex = 22
        Me.tabTransact.Text = "Transact"
        '
        'lblTransact_TabDescription
        '
        Me.lblTransact_TabDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransact_TabDescription.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblTransact_TabDescription.Location = New System.Drawing.Point(8, 8)
        Me.lblTransact_TabDescription.Name = "lblTransact_TabDescription"
        Me.lblTransact_TabDescription.Size = New System.Drawing.Size(808, 40)
        Me.lblTransact_TabDescription.TabIndex = 7
        Me.lblTransact_TabDescription.Text = "Post XML"
        Me.lblTransact_TabDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_Transact
        '
        Me.tab_Transact.Controls.Add(Me.tabTransact_PostXML)
        Me.tab_Transact.Controls.Add(Me.tabTransact_PostHTTP)
        Me.tab_Transact.Controls.Add(Me.tabTransact_CloseBatch)
        Me.tab_Transact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_Transact.Location = New System.Drawing.Point(8, 48)
        Me.tab_Transact.Name = "tab_Transact"
        Me.tab_Transact.SelectedIndex = 0
        Me.tab_Transact.Size = New System.Drawing.Size(808, 248)
        Me.tab_Transact.TabIndex = 0
        '
        'tabTransact_PostXML
        '
        Me.tabTransact_PostXML.Controls.Add(Me.GroupBox27)
        Me.tabTransact_PostXML.Location = New System.Drawing.Point(4, 22)
        Me.tabTransact_PostXML.Name = "tabTransact_PostXML"
        Me.tabTransact_PostXML.Size = New System.Drawing.Size(800, 222)
        Me.tabTransact_PostXML.TabIndex = 2
        Me.tabTransact_PostXML.Text = "Post XML"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.btnLoadXML)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_Key)
        Me.GroupBox27.Controls.Add(Me.Label37)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_Product)
        Me.GroupBox27.Controls.Add(Me.Label36)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_Ver)
        Me.GroupBox27.Controls.Add(Me.Label32)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_XMLData)
        Me.GroupBox27.Controls.Add(Me.Label5)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_PriceID)
        Me.GroupBox27.Controls.Add(Me.Label4)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_SiteID)
        Me.GroupBox27.Controls.Add(Me.Label3)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_Pwd)
        Me.GroupBox27.Controls.Add(Me.Label83)
        Me.GroupBox27.Controls.Add(Me.txt_Trans_PostXML_ClientID)
        Me.GroupBox27.Controls.Add(Me.Label84)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(784, 208)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        '
        'btnLoadXML
        '
        Me.btnLoadXML.Location = New System.Drawing.Point(16, 88)
        Me.btnLoadXML.Name = "btnLoadXML"
        Me.btnLoadXML.Size = New System.Drawing.Size(72, 24)
        Me.btnLoadXML.TabIndex = 16
        Me.btnLoadXML.Text = "Load"
        '
        'txt_Trans_PostXML_Key
        '
        Me.txt_Trans_PostXML_Key.Location = New System.Drawing.Point(624, 16)
        Me.txt_Trans_PostXML_Key.Name = "txt_Trans_PostXML_Key"
        Me.txt_Trans_PostXML_Key.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Trans_PostXML_Key.Size = New System.Drawing.Size(136, 20)
        Me.txt_Trans_PostXML_Key.TabIndex = 14
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(584, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 23)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Key:"
        '
        'txt_Trans_PostXML_Product
        '
        Me.txt_Trans_PostXML_Product.Location = New System.Drawing.Point(456, 40)
        Me.txt_Trans_PostXML_Product.Name = "txt_Trans_PostXML_Product"
        Me.txt_Trans_PostXML_Product.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_PostXML_Product.TabIndex = 12
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(392, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 23)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "Product:"
        '
        'txt_Trans_PostXML_Ver
        '
        Me.txt_Trans_PostXML_Ver.Location = New System.Drawing.Point(456, 16)
        Me.txt_Trans_PostXML_Ver.Name = "txt_Trans_PostXML_Ver"
        Me.txt_Trans_PostXML_Ver.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_PostXML_Ver.TabIndex = 10
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(392, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 23)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Ver:"
        '
        'txt_Trans_PostXML_XMLData
        '
        Me.txt_Trans_PostXML_XMLData.Location = New System.Drawing.Point(104, 64)
        Me.txt_Trans_PostXML_XMLData.Multiline = True
        Me.txt_Trans_PostXML_XMLData.Name = "txt_Trans_PostXML_XMLData"
        Me.txt_Trans_PostXML_XMLData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Trans_PostXML_XMLData.Size = New System.Drawing.Size(672, 136)
        Me.txt_Trans_PostXML_XMLData.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "XML Data:"
        '
        'txt_Trans_PostXML_PriceID
        '
        Me.txt_Trans_PostXML_PriceID.Location = New System.Drawing.Point(264, 16)
        Me.txt_Trans_PostXML_PriceID.Name = "txt_Trans_PostXML_PriceID"
        Me.txt_Trans_PostXML_PriceID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_PostXML_PriceID.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(200, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Price ID:"
        '
        'txt_Trans_PostXML_SiteID
        '
        Me.txt_Trans_PostXML_SiteID.Location = New System.Drawing.Point(72, 40)
        Me.txt_Trans_PostXML_SiteID.Name = "txt_Trans_PostXML_SiteID"
        Me.txt_Trans_PostXML_SiteID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_PostXML_SiteID.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Site ID:"
        '
        'txt_Trans_PostXML_Pwd
        '
        Me.txt_Trans_PostXML_Pwd.Location = New System.Drawing.Point(264, 40)
        Me.txt_Trans_PostXML_Pwd.Name = "txt_Trans_PostXML_Pwd"
        Me.txt_Trans_PostXML_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Trans_PostXML_Pwd.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_PostXML_Pwd.TabIndex = 3
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(200, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(64, 23)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "Password:"
        '
        'txt_Trans_PostXML_ClientID
        '
        Me.txt_Trans_PostXML_ClientID.Location = New System.Drawing.Point(72, 16)
        Me.txt_Trans_PostXML_ClientID.Name = "txt_Trans_PostXML_ClientID"
        Me.txt_Trans_PostXML_ClientID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_PostXML_ClientID.TabIndex = 0
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(8, 16)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 23)
        Me.Label84.TabIndex = 1
        Me.Label84.Text = "Client ID:"
        '
        'tabTransact_PostHTTP
        '
        Me.tabTransact_PostHTTP.Controls.Add(Me.GroupBox50)
        Me.tabTransact_PostHTTP.Location = New System.Drawing.Point(4, 22)
        Me.tabTransact_PostHTTP.Name = "tabTransact_PostHTTP"
        Me.tabTransact_PostHTTP.Size = New System.Drawing.Size(800, 222)
        Me.tabTransact_PostHTTP.TabIndex = 1
        Me.tabTransact_PostHTTP.Text = "Post HTTP"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.txt_Trans_PostHTTP_PostData)
        Me.GroupBox50.Controls.Add(Me.Label134)
        Me.GroupBox50.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(680, 200)
        Me.GroupBox50.TabIndex = 0
        Me.GroupBox50.TabStop = False
        '
        'txt_Trans_PostHTTP_PostData
        '
        Me.txt_Trans_PostHTTP_PostData.Location = New System.Drawing.Point(104, 16)
        Me.txt_Trans_PostHTTP_PostData.Multiline = True
        Me.txt_Trans_PostHTTP_PostData.Name = "txt_Trans_PostHTTP_PostData"
        Me.txt_Trans_PostHTTP_PostData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Trans_PostHTTP_PostData.Size = New System.Drawing.Size(568, 176)
        Me.txt_Trans_PostHTTP_PostData.TabIndex = 0
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(8, 16)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(96, 23)
        Me.Label134.TabIndex = 1
        Me.Label134.Text = "Post Data:"
        '
        'tabTransact_CloseBatch
        '
        Me.tabTransact_CloseBatch.Controls.Add(Me.GroupBox1)
        Me.tabTransact_CloseBatch.Controls.Add(Me.GroupBox29)
        Me.tabTransact_CloseBatch.Location = New System.Drawing.Point(4, 22)
        Me.tabTransact_CloseBatch.Name = "tabTransact_CloseBatch"
        Me.tabTransact_CloseBatch.Size = New System.Drawing.Size(800, 222)
        Me.tabTransact_CloseBatch.TabIndex = 0
        Me.tabTransact_CloseBatch.Text = "Close Batch"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_Trans_CloseBatch_BatchNum)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_Trans_CloseBatch_SiteID)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txt_Trans_CloseBatch_BatchNum
        '
        Me.txt_Trans_CloseBatch_BatchNum.Location = New System.Drawing.Point(104, 40)
        Me.txt_Trans_CloseBatch_BatchNum.Name = "txt_Trans_CloseBatch_BatchNum"
        Me.txt_Trans_CloseBatch_BatchNum.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_CloseBatch_BatchNum.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Batch Number:"
        '
        'txt_Trans_CloseBatch_SiteID
        '
        Me.txt_Trans_CloseBatch_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Trans_CloseBatch_SiteID.Name = "txt_Trans_CloseBatch_SiteID"
        Me.txt_Trans_CloseBatch_SiteID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_CloseBatch_SiteID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Site ID:"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.txt_Trans_CloseBatch_Pwd)
        Me.GroupBox29.Controls.Add(Me.Label87)
        Me.GroupBox29.Controls.Add(Me.txt_Trans_CloseBatch_UserID)
        Me.GroupBox29.Controls.Add(Me.Label88)
        Me.GroupBox29.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(224, 72)
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.TabStop = False
        '
        'txt_Trans_CloseBatch_Pwd
        '
        Me.txt_Trans_CloseBatch_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Trans_CloseBatch_Pwd.Name = "txt_Trans_CloseBatch_Pwd"
        Me.txt_Trans_CloseBatch_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Trans_CloseBatch_Pwd.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_CloseBatch_Pwd.TabIndex = 1
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(8, 40)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(96, 23)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "Password:"
        '
        'txt_Trans_CloseBatch_UserID
        '
        Me.txt_Trans_CloseBatch_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Trans_CloseBatch_UserID.Name = "txt_Trans_CloseBatch_UserID"
        Me.txt_Trans_CloseBatch_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Trans_CloseBatch_UserID.TabIndex = 0
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(8, 16)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(96, 23)
        Me.Label88.TabIndex = 2
        Me.Label88.Text = "User Name:"
        '
        'tabReport
        '
        Me.tabReport.Controls.Add(Me.lblReport_TabDescription)
        Me.tabReport.Controls.Add(Me.tab_Report)
        Me.tabReport.Location = New System.Drawing.Point(4, 33)
        Me.tabReport.Name = "tabReport"
        Me.tabReport.Size = New System.Drawing.Size(824, 307)
        Me.tabReport.TabIndex = 25
        Me.tabReport.Text = "Reports"
        '
        'lblReport_TabDescription
        '
        Me.lblReport_TabDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReport_TabDescription.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblReport_TabDescription.Location = New System.Drawing.Point(8, 8)
        Me.lblReport_TabDescription.Name = "lblReport_TabDescription"
        Me.lblReport_TabDescription.Size = New System.Drawing.Size(808, 40)
        Me.lblReport_TabDescription.TabIndex = 9
        Me.lblReport_TabDescription.Text = "Get Batch History"
        Me.lblReport_TabDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_Report
        '
        Me.tab_Report.Controls.Add(Me.tabReport_GetBatchHistory)
        Me.tab_Report.Controls.Add(Me.tabReport_GetClosedBatchTransactions)
        Me.tab_Report.Controls.Add(Me.tabReport_GetOpenAuths)
        Me.tab_Report.Controls.Add(Me.tabReport_GetOpenBatch)
        Me.tab_Report.Controls.Add(Me.tabReport_SearchTransactions)
        Me.tab_Report.Controls.Add(Me.tabReport_GetTransactionDetails)
        Me.tab_Report.Controls.Add(Me.tabReport_GetBatchHistory2)
        Me.tab_Report.Controls.Add(Me.tabReport_GetBatchSummary)
        Me.tab_Report.Controls.Add(Me.tabReport_GetDailySummary)
        Me.tab_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_Report.Location = New System.Drawing.Point(8, 48)
        Me.tab_Report.Name = "tab_Report"
        Me.tab_Report.SelectedIndex = 0
        Me.tab_Report.Size = New System.Drawing.Size(808, 224)
        Me.tab_Report.TabIndex = 8
        '
        'tabReport_GetBatchHistory
        '
        Me.tabReport_GetBatchHistory.Controls.Add(Me.GroupBox60)
        Me.tabReport_GetBatchHistory.Controls.Add(Me.GroupBox62)
        Me.tabReport_GetBatchHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetBatchHistory.Name = "tabReport_GetBatchHistory"
        Me.tabReport_GetBatchHistory.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetBatchHistory.TabIndex = 0
        Me.tabReport_GetBatchHistory.Text = "Get Batch History"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.txt_Report_GetBatchHistory_EndDate)
        Me.GroupBox60.Controls.Add(Me.Label6)
        Me.GroupBox60.Controls.Add(Me.txt_Report_GetBatchHistory_SiteID)
        Me.GroupBox60.Controls.Add(Me.Label168)
        Me.GroupBox60.Controls.Add(Me.txt_Report_GetBatchHistory_StartDate)
        Me.GroupBox60.Controls.Add(Me.Label169)
        Me.GroupBox60.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(216, 96)
        Me.GroupBox60.TabIndex = 1
        Me.GroupBox60.TabStop = False
        '
        'txt_Report_GetBatchHistory_EndDate
        '
        Me.txt_Report_GetBatchHistory_EndDate.Location = New System.Drawing.Point(104, 64)
        Me.txt_Report_GetBatchHistory_EndDate.Name = "txt_Report_GetBatchHistory_EndDate"
        Me.txt_Report_GetBatchHistory_EndDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchHistory_EndDate.TabIndex = 2
        Me.txt_Report_GetBatchHistory_EndDate.Text = "12/31/2010"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "End Date:"
        '
        'txt_Report_GetBatchHistory_SiteID
        '
        Me.txt_Report_GetBatchHistory_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetBatchHistory_SiteID.Name = "txt_Report_GetBatchHistory_SiteID"
        Me.txt_Report_GetBatchHistory_SiteID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchHistory_SiteID.TabIndex = 0
        '
        'Label168
        '
        Me.Label168.Location = New System.Drawing.Point(8, 16)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(56, 23)
        Me.Label168.TabIndex = 10
        Me.Label168.Text = "Site ID:"
        '
        'txt_Report_GetBatchHistory_StartDate
        '
        Me.txt_Report_GetBatchHistory_StartDate.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetBatchHistory_StartDate.Name = "txt_Report_GetBatchHistory_StartDate"
        Me.txt_Report_GetBatchHistory_StartDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchHistory_StartDate.TabIndex = 1
        Me.txt_Report_GetBatchHistory_StartDate.Text = "1/1/2000"
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(8, 40)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(58, 23)
        Me.Label169.TabIndex = 6
        Me.Label169.Text = "Start Date:"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.txt_Report_GetBatchHistory_Pwd)
        Me.GroupBox62.Controls.Add(Me.Label179)
        Me.GroupBox62.Controls.Add(Me.txt_Report_GetBatchHistory_UserID)
        Me.GroupBox62.Controls.Add(Me.Label180)
        Me.GroupBox62.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox62.TabIndex = 0
        Me.GroupBox62.TabStop = False
        '
        'txt_Report_GetBatchHistory_Pwd
        '
        Me.txt_Report_GetBatchHistory_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetBatchHistory_Pwd.Name = "txt_Report_GetBatchHistory_Pwd"
        Me.txt_Report_GetBatchHistory_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetBatchHistory_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetBatchHistory_Pwd.TabIndex = 1
        '
        'Label179
        '
        Me.Label179.Location = New System.Drawing.Point(8, 40)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(91, 23)
        Me.Label179.TabIndex = 3
        Me.Label179.Text = "Password:"
        '
        'txt_Report_GetBatchHistory_UserID
        '
        Me.txt_Report_GetBatchHistory_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetBatchHistory_UserID.Name = "txt_Report_GetBatchHistory_UserID"
        Me.txt_Report_GetBatchHistory_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetBatchHistory_UserID.TabIndex = 0
        '
        'Label180
        '
        Me.Label180.Location = New System.Drawing.Point(8, 16)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(91, 23)
        Me.Label180.TabIndex = 1
        Me.Label180.Text = "User Name:"
        '
        'tabReport_GetClosedBatchTransactions
        '
        Me.tabReport_GetClosedBatchTransactions.Controls.Add(Me.GroupBox54)
        Me.tabReport_GetClosedBatchTransactions.Controls.Add(Me.GroupBox58)
        Me.tabReport_GetClosedBatchTransactions.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetClosedBatchTransactions.Name = "tabReport_GetClosedBatchTransactions"
        Me.tabReport_GetClosedBatchTransactions.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetClosedBatchTransactions.TabIndex = 2
        Me.tabReport_GetClosedBatchTransactions.Text = "Get Closed Batch Trans"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.txt_Report_GetClosedBatchTrans_BatchID)
        Me.GroupBox54.Controls.Add(Me.Label7)
        Me.GroupBox54.Controls.Add(Me.txt_Report_GetClosedBatchTrans_SiteID)
        Me.GroupBox54.Controls.Add(Me.Label149)
        Me.GroupBox54.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox54.TabIndex = 9
        Me.GroupBox54.TabStop = False
        '
        'txt_Report_GetClosedBatchTrans_BatchID
        '
        Me.txt_Report_GetClosedBatchTrans_BatchID.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetClosedBatchTrans_BatchID.Name = "txt_Report_GetClosedBatchTrans_BatchID"
        Me.txt_Report_GetClosedBatchTrans_BatchID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetClosedBatchTrans_BatchID.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Batch ID:"
        '
        'txt_Report_GetClosedBatchTrans_SiteID
        '
        Me.txt_Report_GetClosedBatchTrans_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetClosedBatchTrans_SiteID.Name = "txt_Report_GetClosedBatchTrans_SiteID"
        Me.txt_Report_GetClosedBatchTrans_SiteID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetClosedBatchTrans_SiteID.TabIndex = 0
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(8, 16)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(91, 23)
        Me.Label149.TabIndex = 10
        Me.Label149.Text = "Site ID:"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.txt_Report_GetClosedBatchTrans_Pwd)
        Me.GroupBox58.Controls.Add(Me.Label161)
        Me.GroupBox58.Controls.Add(Me.txt_Report_GetClosedBatchTrans_UserID)
        Me.GroupBox58.Controls.Add(Me.Label162)
        Me.GroupBox58.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox58.TabIndex = 8
        Me.GroupBox58.TabStop = False
        '
        'txt_Report_GetClosedBatchTrans_Pwd
        '
        Me.txt_Report_GetClosedBatchTrans_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetClosedBatchTrans_Pwd.Name = "txt_Report_GetClosedBatchTrans_Pwd"
        Me.txt_Report_GetClosedBatchTrans_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetClosedBatchTrans_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetClosedBatchTrans_Pwd.TabIndex = 1
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(8, 40)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(91, 23)
        Me.Label161.TabIndex = 3
        Me.Label161.Text = "Password:"
        '
        'txt_Report_GetClosedBatchTrans_UserID
        '
        Me.txt_Report_GetClosedBatchTrans_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetClosedBatchTrans_UserID.Name = "txt_Report_GetClosedBatchTrans_UserID"
        Me.txt_Report_GetClosedBatchTrans_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetClosedBatchTrans_UserID.TabIndex = 0
        '
        'Label162
        '
        Me.Label162.Location = New System.Drawing.Point(8, 16)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(91, 23)
        Me.Label162.TabIndex = 1
        Me.Label162.Text = "User Name:"
        '
        'tabReport_GetOpenAuths
        '
        Me.tabReport_GetOpenAuths.Controls.Add(Me.GroupBox2)
        Me.tabReport_GetOpenAuths.Controls.Add(Me.GroupBox3)
        Me.tabReport_GetOpenAuths.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetOpenAuths.Name = "tabReport_GetOpenAuths"
        Me.tabReport_GetOpenAuths.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetOpenAuths.TabIndex = 1
        Me.tabReport_GetOpenAuths.Text = "Get Open Auths"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_Report_GetOpenAuths_EndDate)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txt_Report_GetOpenAuths_SiteID)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txt_Report_GetOpenAuths_StartDate)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 96)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'txt_Report_GetOpenAuths_EndDate
        '
        Me.txt_Report_GetOpenAuths_EndDate.Location = New System.Drawing.Point(104, 64)
        Me.txt_Report_GetOpenAuths_EndDate.Name = "txt_Report_GetOpenAuths_EndDate"
        Me.txt_Report_GetOpenAuths_EndDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetOpenAuths_EndDate.TabIndex = 2
        Me.txt_Report_GetOpenAuths_EndDate.Text = "12/31/2010"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 23)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "End Date:"
        '
        'txt_Report_GetOpenAuths_SiteID
        '
        Me.txt_Report_GetOpenAuths_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetOpenAuths_SiteID.Name = "txt_Report_GetOpenAuths_SiteID"
        Me.txt_Report_GetOpenAuths_SiteID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetOpenAuths_SiteID.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Site ID:"
        '
        'txt_Report_GetOpenAuths_StartDate
        '
        Me.txt_Report_GetOpenAuths_StartDate.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetOpenAuths_StartDate.Name = "txt_Report_GetOpenAuths_StartDate"
        Me.txt_Report_GetOpenAuths_StartDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetOpenAuths_StartDate.TabIndex = 1
        Me.txt_Report_GetOpenAuths_StartDate.Text = "1/1/2000"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 23)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Start Date:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_Report_GetOpenAuths_Pwd)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txt_Report_GetOpenAuths_UserID)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'txt_Report_GetOpenAuths_Pwd
        '
        Me.txt_Report_GetOpenAuths_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetOpenAuths_Pwd.Name = "txt_Report_GetOpenAuths_Pwd"
        Me.txt_Report_GetOpenAuths_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetOpenAuths_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetOpenAuths_Pwd.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 23)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Password:"
        '
        'txt_Report_GetOpenAuths_UserID
        '
        Me.txt_Report_GetOpenAuths_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetOpenAuths_UserID.Name = "txt_Report_GetOpenAuths_UserID"
        Me.txt_Report_GetOpenAuths_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetOpenAuths_UserID.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 23)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "User Name:"
        '
        'tabReport_GetOpenBatch
        '
        Me.tabReport_GetOpenBatch.Controls.Add(Me.GroupBox4)
        Me.tabReport_GetOpenBatch.Controls.Add(Me.GroupBox5)
        Me.tabReport_GetOpenBatch.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetOpenBatch.Name = "tabReport_GetOpenBatch"
        Me.tabReport_GetOpenBatch.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetOpenBatch.TabIndex = 3
        Me.tabReport_GetOpenBatch.Text = "Get Open Batch"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_Report_GetOpenBatch_SiteID)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 48)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'txt_Report_GetOpenBatch_SiteID
        '
        Me.txt_Report_GetOpenBatch_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetOpenBatch_SiteID.Name = "txt_Report_GetOpenBatch_SiteID"
        Me.txt_Report_GetOpenBatch_SiteID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetOpenBatch_SiteID.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Site ID:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txt_Report_GetOpenBatch_Pwd)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.txt_Report_GetOpenBatch_UserID)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'txt_Report_GetOpenBatch_Pwd
        '
        Me.txt_Report_GetOpenBatch_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetOpenBatch_Pwd.Name = "txt_Report_GetOpenBatch_Pwd"
        Me.txt_Report_GetOpenBatch_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetOpenBatch_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetOpenBatch_Pwd.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 23)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Password:"
        '
        'txt_Report_GetOpenBatch_UserID
        '
        Me.txt_Report_GetOpenBatch_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetOpenBatch_UserID.Name = "txt_Report_GetOpenBatch_UserID"
        Me.txt_Report_GetOpenBatch_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetOpenBatch_UserID.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 23)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "User Name:"
        '
        'tabReport_SearchTransactions
        '
        Me.tabReport_SearchTransactions.Controls.Add(Me.GroupBox8)
        Me.tabReport_SearchTransactions.Controls.Add(Me.GroupBox9)
        Me.tabReport_SearchTransactions.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_SearchTransactions.Name = "tabReport_SearchTransactions"
        Me.tabReport_SearchTransactions.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_SearchTransactions.TabIndex = 5
        Me.tabReport_SearchTransactions.Text = "Search Transactions"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label41)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Controls.Add(Me.txt_Report_SearchTrans_EndDate)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.txt_Report_SearchTrans_StartDate)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.txt_Report_SearchTrans_SearchXML)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.txt_Report_SearchTrans_MaxRecs)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.chk_Report_SearchTrans_RecCountOnly)
        Me.GroupBox8.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(544, 176)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(448, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(88, 16)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "(MM/DD/YYYY)"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(448, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 16)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = "(MM/DD/YYYY)"
        '
        'txt_Report_SearchTrans_EndDate
        '
        Me.txt_Report_SearchTrans_EndDate.Location = New System.Drawing.Point(344, 40)
        Me.txt_Report_SearchTrans_EndDate.Name = "txt_Report_SearchTrans_EndDate"
        Me.txt_Report_SearchTrans_EndDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_SearchTrans_EndDate.TabIndex = 14
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(248, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 23)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "End Date:"
        '
        'txt_Report_SearchTrans_StartDate
        '
        Me.txt_Report_SearchTrans_StartDate.Location = New System.Drawing.Point(344, 16)
        Me.txt_Report_SearchTrans_StartDate.Name = "txt_Report_SearchTrans_StartDate"
        Me.txt_Report_SearchTrans_StartDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_SearchTrans_StartDate.TabIndex = 13
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(248, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 23)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "Start Date:"
        '
        'txt_Report_SearchTrans_SearchXML
        '
        Me.txt_Report_SearchTrans_SearchXML.Location = New System.Drawing.Point(112, 64)
        Me.txt_Report_SearchTrans_SearchXML.Multiline = True
        Me.txt_Report_SearchTrans_SearchXML.Name = "txt_Report_SearchTrans_SearchXML"
        Me.txt_Report_SearchTrans_SearchXML.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Report_SearchTrans_SearchXML.Size = New System.Drawing.Size(424, 104)
        Me.txt_Report_SearchTrans_SearchXML.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 23)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Search XML:"
        '
        'txt_Report_SearchTrans_MaxRecs
        '
        Me.txt_Report_SearchTrans_MaxRecs.Location = New System.Drawing.Point(112, 40)
        Me.txt_Report_SearchTrans_MaxRecs.Name = "txt_Report_SearchTrans_MaxRecs"
        Me.txt_Report_SearchTrans_MaxRecs.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_SearchTrans_MaxRecs.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Max Records:"
        '
        'chk_Report_SearchTrans_RecCountOnly
        '
        Me.chk_Report_SearchTrans_RecCountOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Report_SearchTrans_RecCountOnly.Location = New System.Drawing.Point(8, 16)
        Me.chk_Report_SearchTrans_RecCountOnly.Name = "chk_Report_SearchTrans_RecCountOnly"
        Me.chk_Report_SearchTrans_RecCountOnly.Size = New System.Drawing.Size(120, 24)
        Me.chk_Report_SearchTrans_RecCountOnly.TabIndex = 0
        Me.chk_Report_SearchTrans_RecCountOnly.Text = "Record Count Only"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txt_Report_SearchTrans_Pwd)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.txt_Report_SearchTrans_UserID)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        '
        'txt_Report_SearchTrans_Pwd
        '
        Me.txt_Report_SearchTrans_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_SearchTrans_Pwd.Name = "txt_Report_SearchTrans_Pwd"
        Me.txt_Report_SearchTrans_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_SearchTrans_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_SearchTrans_Pwd.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(91, 23)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Password:"
        '
        'txt_Report_SearchTrans_UserID
        '
        Me.txt_Report_SearchTrans_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_SearchTrans_UserID.Name = "txt_Report_SearchTrans_UserID"
        Me.txt_Report_SearchTrans_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_SearchTrans_UserID.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 23)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "User Name:"
        '
        'tabReport_GetTransactionDetails
        '
        Me.tabReport_GetTransactionDetails.Controls.Add(Me.GroupBox6)
        Me.tabReport_GetTransactionDetails.Controls.Add(Me.GroupBox7)
        Me.tabReport_GetTransactionDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetTransactionDetails.Name = "tabReport_GetTransactionDetails"
        Me.tabReport_GetTransactionDetails.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetTransactionDetails.TabIndex = 4
        Me.tabReport_GetTransactionDetails.Text = "Get Transaction Details"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txt_Report_GetTransDetails_GatewayID)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(216, 48)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        '
        'txt_Report_GetTransDetails_GatewayID
        '
        Me.txt_Report_GetTransDetails_GatewayID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetTransDetails_GatewayID.Name = "txt_Report_GetTransDetails_GatewayID"
        Me.txt_Report_GetTransDetails_GatewayID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetTransDetails_GatewayID.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 23)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Gateway ID:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txt_Report_GetTransDetails_Pwd)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.txt_Report_GetTransDetails_UserID)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        '
        'txt_Report_GetTransDetails_Pwd
        '
        Me.txt_Report_GetTransDetails_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetTransDetails_Pwd.Name = "txt_Report_GetTransDetails_Pwd"
        Me.txt_Report_GetTransDetails_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetTransDetails_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetTransDetails_Pwd.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 23)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Password:"
        '
        'txt_Report_GetTransDetails_UserID
        '
        Me.txt_Report_GetTransDetails_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetTransDetails_UserID.Name = "txt_Report_GetTransDetails_UserID"
        Me.txt_Report_GetTransDetails_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetTransDetails_UserID.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 23)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "User Name:"
        '
        'tabReport_GetBatchHistory2
        '
        Me.tabReport_GetBatchHistory2.BackColor = System.Drawing.SystemColors.Control
        Me.tabReport_GetBatchHistory2.Controls.Add(Me.GroupBox22)
        Me.tabReport_GetBatchHistory2.Controls.Add(Me.GroupBox23)
        Me.tabReport_GetBatchHistory2.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetBatchHistory2.Name = "tabReport_GetBatchHistory2"
        Me.tabReport_GetBatchHistory2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReport_GetBatchHistory2.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetBatchHistory2.TabIndex = 6
        Me.tabReport_GetBatchHistory2.Text = "Get Batch History2"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.txt_Report_GetBatchHistory2_EndDate)
        Me.GroupBox22.Controls.Add(Me.Label57)
        Me.GroupBox22.Controls.Add(Me.txt_Report_GetBatchHistory2_SiteID)
        Me.GroupBox22.Controls.Add(Me.Label58)
        Me.GroupBox22.Controls.Add(Me.txt_Report_GetBatchHistory2_StartDate)
        Me.GroupBox22.Controls.Add(Me.Label59)
        Me.GroupBox22.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(216, 96)
        Me.GroupBox22.TabIndex = 3
        Me.GroupBox22.TabStop = False
        '
        'txt_Report_GetBatchHistory2_EndDate
        '
        Me.txt_Report_GetBatchHistory2_EndDate.Location = New System.Drawing.Point(104, 64)
        Me.txt_Report_GetBatchHistory2_EndDate.Name = "txt_Report_GetBatchHistory2_EndDate"
        Me.txt_Report_GetBatchHistory2_EndDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchHistory2_EndDate.TabIndex = 2
        Me.txt_Report_GetBatchHistory2_EndDate.Text = "12/31/2010"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(8, 64)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(58, 23)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "End Date:"
        '
        'txt_Report_GetBatchHistory2_SiteID
        '
        Me.txt_Report_GetBatchHistory2_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetBatchHistory2_SiteID.Name = "txt_Report_GetBatchHistory2_SiteID"
        Me.txt_Report_GetBatchHistory2_SiteID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchHistory2_SiteID.TabIndex = 0
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(8, 16)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 23)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "Site ID:"
        '
        'txt_Report_GetBatchHistory2_StartDate
        '
        Me.txt_Report_GetBatchHistory2_StartDate.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetBatchHistory2_StartDate.Name = "txt_Report_GetBatchHistory2_StartDate"
        Me.txt_Report_GetBatchHistory2_StartDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchHistory2_StartDate.TabIndex = 1
        Me.txt_Report_GetBatchHistory2_StartDate.Text = CType(AppReader.GetValue("txt_Report_GetBatchHistory_StartDate.Text", GetType(System.String)), String)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 40)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(58, 23)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "Start Date:"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.txt_Report_GetBatchHistory2_Pwd)
        Me.GroupBox23.Controls.Add(Me.Label60)
        Me.GroupBox23.Controls.Add(Me.txt_Report_GetBatchHistory2_UserID)
        Me.GroupBox23.Controls.Add(Me.Label61)
        Me.GroupBox23.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox23.TabIndex = 2
        Me.GroupBox23.TabStop = False
        '
        'txt_Report_GetBatchHistory2_Pwd
        '
        Me.txt_Report_GetBatchHistory2_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetBatchHistory2_Pwd.Name = "txt_Report_GetBatchHistory2_Pwd"
        Me.txt_Report_GetBatchHistory2_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetBatchHistory2_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetBatchHistory2_Pwd.TabIndex = 1
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 40)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(91, 23)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "Password:"
        '
        'txt_Report_GetBatchHistory2_UserID
        '
        Me.txt_Report_GetBatchHistory2_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetBatchHistory2_UserID.Name = "txt_Report_GetBatchHistory2_UserID"
        Me.txt_Report_GetBatchHistory2_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetBatchHistory2_UserID.TabIndex = 0
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(8, 16)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(91, 23)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "User Name:"
        '
        'tabReport_GetBatchSummary
        '
        Me.tabReport_GetBatchSummary.BackColor = System.Drawing.SystemColors.Control
        Me.tabReport_GetBatchSummary.Controls.Add(Me.GroupBox24)
        Me.tabReport_GetBatchSummary.Controls.Add(Me.GroupBox25)
        Me.tabReport_GetBatchSummary.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetBatchSummary.Name = "tabReport_GetBatchSummary"
        Me.tabReport_GetBatchSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReport_GetBatchSummary.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetBatchSummary.TabIndex = 7
        Me.tabReport_GetBatchSummary.Text = "Get Batch Summary"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.txt_Report_GetBatchSummary_EndDate)
        Me.GroupBox24.Controls.Add(Me.Label62)
        Me.GroupBox24.Controls.Add(Me.txt_Report_GetBatchSummary_SiteID)
        Me.GroupBox24.Controls.Add(Me.Label63)
        Me.GroupBox24.Controls.Add(Me.txt_Report_GetBatchSummary_StartDate)
        Me.GroupBox24.Controls.Add(Me.Label64)
        Me.GroupBox24.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(216, 96)
        Me.GroupBox24.TabIndex = 5
        Me.GroupBox24.TabStop = False
        '
        'txt_Report_GetBatchSummary_EndDate
        '
        Me.txt_Report_GetBatchSummary_EndDate.Location = New System.Drawing.Point(104, 64)
        Me.txt_Report_GetBatchSummary_EndDate.Name = "txt_Report_GetBatchSummary_EndDate"
        Me.txt_Report_GetBatchSummary_EndDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchSummary_EndDate.TabIndex = 2
        Me.txt_Report_GetBatchSummary_EndDate.Text = "12/31/2010"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 64)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(58, 23)
        Me.Label62.TabIndex = 12
        Me.Label62.Text = "End Date:"
        '
        'txt_Report_GetBatchSummary_SiteID
        '
        Me.txt_Report_GetBatchSummary_SiteID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetBatchSummary_SiteID.Name = "txt_Report_GetBatchSummary_SiteID"
        Me.txt_Report_GetBatchSummary_SiteID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchSummary_SiteID.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(8, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 23)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "Site ID:"
        '
        'txt_Report_GetBatchSummary_StartDate
        '
        Me.txt_Report_GetBatchSummary_StartDate.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetBatchSummary_StartDate.Name = "txt_Report_GetBatchSummary_StartDate"
        Me.txt_Report_GetBatchSummary_StartDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetBatchSummary_StartDate.TabIndex = 1
        Me.txt_Report_GetBatchSummary_StartDate.Text = CType(AppReader.GetValue("txt_Report_GetBatchHistory_StartDate.Text", GetType(System.String)), String)
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(8, 40)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(58, 23)
        Me.Label64.TabIndex = 6
        Me.Label64.Text = "Start Date:"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.txt_Report_GetBatchSummary_Pwd)
        Me.GroupBox25.Controls.Add(Me.Label65)
        Me.GroupBox25.Controls.Add(Me.txt_Report_GetBatchSummary_UserID)
        Me.GroupBox25.Controls.Add(Me.Label66)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox25.TabIndex = 4
        Me.GroupBox25.TabStop = False
        '
        'txt_Report_GetBatchSummary_Pwd
        '
        Me.txt_Report_GetBatchSummary_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetBatchSummary_Pwd.Name = "txt_Report_GetBatchSummary_Pwd"
        Me.txt_Report_GetBatchSummary_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetBatchSummary_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetBatchSummary_Pwd.TabIndex = 1
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(8, 40)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(91, 23)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "Password:"
        '
        'txt_Report_GetBatchSummary_UserID
        '
        Me.txt_Report_GetBatchSummary_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetBatchSummary_UserID.Name = "txt_Report_GetBatchSummary_UserID"
        Me.txt_Report_GetBatchSummary_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetBatchSummary_UserID.TabIndex = 0
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(8, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(91, 23)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "User Name:"
        '
        'tabReport_GetDailySummary
        '
        Me.tabReport_GetDailySummary.BackColor = System.Drawing.SystemColors.Control
        Me.tabReport_GetDailySummary.Controls.Add(Me.GroupBox26)
        Me.tabReport_GetDailySummary.Controls.Add(Me.GroupBox28)
        Me.tabReport_GetDailySummary.Location = New System.Drawing.Point(4, 22)
        Me.tabReport_GetDailySummary.Name = "tabReport_GetDailySummary"
        Me.tabReport_GetDailySummary.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReport_GetDailySummary.Size = New System.Drawing.Size(800, 198)
        Me.tabReport_GetDailySummary.TabIndex = 8
        Me.tabReport_GetDailySummary.Text = "Get Daily Summary"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.txt_Report_GetDailySummary_ClientID)
        Me.GroupBox26.Controls.Add(Me.txt_Report_GetDailySummary_BankID)
        Me.GroupBox26.Controls.Add(Me.Label72)
        Me.GroupBox26.Controls.Add(Me.txt_Report_GetDailySummary_MetaBankID)
        Me.GroupBox26.Controls.Add(Me.Label73)
        Me.GroupBox26.Controls.Add(Me.Label74)
        Me.GroupBox26.Controls.Add(Me.txt_Report_GetDailySummary_EndDate)
        Me.GroupBox26.Controls.Add(Me.Label67)
        Me.GroupBox26.Controls.Add(Me.txt_Report_GetDailySummary_SiteID)
        Me.GroupBox26.Controls.Add(Me.Label68)
        Me.GroupBox26.Controls.Add(Me.txt_Report_GetDailySummary_StartDate)
        Me.GroupBox26.Controls.Add(Me.Label69)
        Me.GroupBox26.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(216, 165)
        Me.GroupBox26.TabIndex = 7
        Me.GroupBox26.TabStop = False
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(10, 64)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(58, 23)
        Me.Label72.TabIndex = 18
        Me.Label72.Text = "Client ID:"
        '
        'txt_Report_GetDailySummary_MetaBankID
        '
        Me.txt_Report_GetDailySummary_MetaBankID.Location = New System.Drawing.Point(106, 16)
        Me.txt_Report_GetDailySummary_MetaBankID.Name = "txt_Report_GetDailySummary_MetaBankID"
        Me.txt_Report_GetDailySummary_MetaBankID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetDailySummary_MetaBankID.TabIndex = 13
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(10, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(90, 23)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "SyvoRo ID:"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(10, 40)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(58, 23)
        Me.Label74.TabIndex = 16
        Me.Label74.Text = "Bank ID:"
        '
        'txt_Report_GetDailySummary_EndDate
        '
        Me.txt_Report_GetDailySummary_EndDate.Location = New System.Drawing.Point(106, 136)
        Me.txt_Report_GetDailySummary_EndDate.Name = "txt_Report_GetDailySummary_EndDate"
        Me.txt_Report_GetDailySummary_EndDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetDailySummary_EndDate.TabIndex = 2
        Me.txt_Report_GetDailySummary_EndDate.Text = "12/31/2010"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(10, 136)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(58, 23)
        Me.Label67.TabIndex = 12
        Me.Label67.Text = "End Date:"
        '
        'txt_Report_GetDailySummary_SiteID
        '
        Me.txt_Report_GetDailySummary_SiteID.Location = New System.Drawing.Point(106, 88)
        Me.txt_Report_GetDailySummary_SiteID.Name = "txt_Report_GetDailySummary_SiteID"
        Me.txt_Report_GetDailySummary_SiteID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetDailySummary_SiteID.TabIndex = 0
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(10, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 23)
        Me.Label68.TabIndex = 10
        Me.Label68.Text = "Site ID:"
        '
        'txt_Report_GetDailySummary_StartDate
        '
        Me.txt_Report_GetDailySummary_StartDate.Location = New System.Drawing.Point(106, 112)
        Me.txt_Report_GetDailySummary_StartDate.Name = "txt_Report_GetDailySummary_StartDate"
        Me.txt_Report_GetDailySummary_StartDate.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetDailySummary_StartDate.TabIndex = 1
        Me.txt_Report_GetDailySummary_StartDate.Text = CType(AppReader.GetValue("txt_Report_GetBatchHistory_StartDate.Text", GetType(System.String)), String)
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(10, 112)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(58, 23)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "Start Date:"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.txt_Report_GetDailySummary_Pwd)
        Me.GroupBox28.Controls.Add(Me.Label70)
        Me.GroupBox28.Controls.Add(Me.txt_Report_GetDailySummary_UserID)
        Me.GroupBox28.Controls.Add(Me.Label71)
        Me.GroupBox28.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(216, 72)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        '
        'txt_Report_GetDailySummary_Pwd
        '
        Me.txt_Report_GetDailySummary_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Report_GetDailySummary_Pwd.Name = "txt_Report_GetDailySummary_Pwd"
        Me.txt_Report_GetDailySummary_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Report_GetDailySummary_Pwd.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetDailySummary_Pwd.TabIndex = 1
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(8, 40)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(91, 23)
        Me.Label70.TabIndex = 3
        Me.Label70.Text = "Password:"
        '
        'txt_Report_GetDailySummary_UserID
        '
        Me.txt_Report_GetDailySummary_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Report_GetDailySummary_UserID.Name = "txt_Report_GetDailySummary_UserID"
        Me.txt_Report_GetDailySummary_UserID.Size = New System.Drawing.Size(100, 20)
        Me.txt_Report_GetDailySummary_UserID.TabIndex = 0
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(8, 16)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(91, 23)
        Me.Label71.TabIndex = 1
        Me.Label71.Text = "User Name:"
        '
        'tabImages
        '
        Me.tabImages.Controls.Add(Me.tab_Image)
        Me.tabImages.Controls.Add(Me.lblImages_TabDescription)
        Me.tabImages.Location = New System.Drawing.Point(4, 33)
        Me.tabImages.Name = "tabImages"
        Me.tabImages.Size = New System.Drawing.Size(824, 307)
        Me.tabImages.TabIndex = 26
        Me.tabImages.Text = "Images"
        '
        'tab_Image
        '
        Me.tab_Image.Controls.Add(Me.tabImages_DownloadSignature)
        Me.tab_Image.Controls.Add(Me.tabImages_DownloadCheck)
        Me.tab_Image.Controls.Add(Me.tabImages_DownloadReceipt)
        Me.tab_Image.Controls.Add(Me.tabImages_UploadSignature)
        Me.tab_Image.Controls.Add(Me.tabImages_UploadCheck)
        Me.tab_Image.Controls.Add(Me.tabImages_UploadReceipt)
        Me.tab_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_Image.Location = New System.Drawing.Point(8, 48)
        Me.tab_Image.Name = "tab_Image"
        Me.tab_Image.SelectedIndex = 0
        Me.tab_Image.Size = New System.Drawing.Size(808, 224)
        Me.tab_Image.TabIndex = 9
        '
        'tabImages_DownloadSignature
        '
        Me.tabImages_DownloadSignature.Controls.Add(Me.GroupBox12)
        Me.tabImages_DownloadSignature.Controls.Add(Me.GroupBox14)
        Me.tabImages_DownloadSignature.Location = New System.Drawing.Point(4, 22)
        Me.tabImages_DownloadSignature.Name = "tabImages_DownloadSignature"
        Me.tabImages_DownloadSignature.Size = New System.Drawing.Size(800, 198)
        Me.tabImages_DownloadSignature.TabIndex = 1
        Me.tabImages_DownloadSignature.Text = "Download Signature"
        Me.tabImages_DownloadSignature.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txt_Images_DLSig_GatewayID)
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(272, 48)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        '
        'txt_Images_DLSig_GatewayID
        '
        Me.txt_Images_DLSig_GatewayID.Location = New System.Drawing.Point(128, 16)
        Me.txt_Images_DLSig_GatewayID.Name = "txt_Images_DLSig_GatewayID"
        Me.txt_Images_DLSig_GatewayID.Size = New System.Drawing.Size(136, 20)
        Me.txt_Images_DLSig_GatewayID.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 23)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Gateway ID:"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt_Images_DLSig_Pwd)
        Me.GroupBox14.Controls.Add(Me.Label34)
        Me.GroupBox14.Controls.Add(Me.txt_Images_DLSig_UserID)
        Me.GroupBox14.Controls.Add(Me.Label35)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(224, 72)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        '
        'txt_Images_DLSig_Pwd
        '
        Me.txt_Images_DLSig_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Images_DLSig_Pwd.Name = "txt_Images_DLSig_Pwd"
        Me.txt_Images_DLSig_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Images_DLSig_Pwd.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_DLSig_Pwd.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(96, 23)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Password:"
        '
        'txt_Images_DLSig_UserID
        '
        Me.txt_Images_DLSig_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Images_DLSig_UserID.Name = "txt_Images_DLSig_UserID"
        Me.txt_Images_DLSig_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_DLSig_UserID.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(96, 23)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "User Name:"
        '
        'tabImages_DownloadCheck
        '
        Me.tabImages_DownloadCheck.Controls.Add(Me.GroupBox10)
        Me.tabImages_DownloadCheck.Controls.Add(Me.GroupBox11)
        Me.tabImages_DownloadCheck.Location = New System.Drawing.Point(4, 22)
        Me.tabImages_DownloadCheck.Name = "tabImages_DownloadCheck"
        Me.tabImages_DownloadCheck.Size = New System.Drawing.Size(800, 198)
        Me.tabImages_DownloadCheck.TabIndex = 0
        Me.tabImages_DownloadCheck.Text = "Download Check"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txt_Images_DLImage_GatewayID)
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(272, 72)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        '
        'txt_Images_DLImage_GatewayID
        '
        Me.txt_Images_DLImage_GatewayID.Location = New System.Drawing.Point(128, 16)
        Me.txt_Images_DLImage_GatewayID.Name = "txt_Images_DLImage_GatewayID"
        Me.txt_Images_DLImage_GatewayID.Size = New System.Drawing.Size(136, 20)
        Me.txt_Images_DLImage_GatewayID.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 23)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Gateway ID:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txt_Images_DLImage_Pwd)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.txt_Images_DLImage_UserID)
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(224, 72)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        '
        'txt_Images_DLImage_Pwd
        '
        Me.txt_Images_DLImage_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Images_DLImage_Pwd.Name = "txt_Images_DLImage_Pwd"
        Me.txt_Images_DLImage_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Images_DLImage_Pwd.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_DLImage_Pwd.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 23)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Password:"
        '
        'txt_Images_DLImage_UserID
        '
        Me.txt_Images_DLImage_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Images_DLImage_UserID.Name = "txt_Images_DLImage_UserID"
        Me.txt_Images_DLImage_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_DLImage_UserID.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 23)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "User Name:"
        '
        'tabImages_DownloadReceipt
        '
        Me.tabImages_DownloadReceipt.Controls.Add(Me.GroupBox20)
        Me.tabImages_DownloadReceipt.Controls.Add(Me.GroupBox21)
        Me.tabImages_DownloadReceipt.Location = New System.Drawing.Point(4, 22)
        Me.tabImages_DownloadReceipt.Name = "tabImages_DownloadReceipt"
        Me.tabImages_DownloadReceipt.Size = New System.Drawing.Size(800, 198)
        Me.tabImages_DownloadReceipt.TabIndex = 4
        Me.tabImages_DownloadReceipt.Text = "Download Receipt"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.txt_Images_DLRec_GatewayID)
        Me.GroupBox20.Controls.Add(Me.Label20)
        Me.GroupBox20.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(272, 48)
        Me.GroupBox20.TabIndex = 5
        Me.GroupBox20.TabStop = False
        '
        'txt_Images_DLRec_GatewayID
        '
        Me.txt_Images_DLRec_GatewayID.Location = New System.Drawing.Point(128, 16)
        Me.txt_Images_DLRec_GatewayID.Name = "txt_Images_DLRec_GatewayID"
        Me.txt_Images_DLRec_GatewayID.Size = New System.Drawing.Size(136, 20)
        Me.txt_Images_DLRec_GatewayID.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 23)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Gateway ID:"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.txt_Images_DLRec_Pwd)
        Me.GroupBox21.Controls.Add(Me.Label42)
        Me.GroupBox21.Controls.Add(Me.txt_Images_DLRec_UserID)
        Me.GroupBox21.Controls.Add(Me.Label56)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(224, 72)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        '
        'txt_Images_DLRec_Pwd
        '
        Me.txt_Images_DLRec_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Images_DLRec_Pwd.Name = "txt_Images_DLRec_Pwd"
        Me.txt_Images_DLRec_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Images_DLRec_Pwd.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_DLRec_Pwd.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 40)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 23)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Password:"
        '
        'txt_Images_DLRec_UserID
        '
        Me.txt_Images_DLRec_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Images_DLRec_UserID.Name = "txt_Images_DLRec_UserID"
        Me.txt_Images_DLRec_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_DLRec_UserID.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(8, 16)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(96, 23)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "User Name:"
        '
        'tabImages_UploadSignature
        '
        Me.tabImages_UploadSignature.Controls.Add(Me.GroupBox15)
        Me.tabImages_UploadSignature.Controls.Add(Me.GroupBox16)
        Me.tabImages_UploadSignature.Location = New System.Drawing.Point(4, 22)
        Me.tabImages_UploadSignature.Name = "tabImages_UploadSignature"
        Me.tabImages_UploadSignature.Size = New System.Drawing.Size(800, 198)
        Me.tabImages_UploadSignature.TabIndex = 3
        Me.tabImages_UploadSignature.Text = "Upload Signatures"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.rdo_Images_ULSig_FileType2)
        Me.GroupBox15.Controls.Add(Me.rdo_Images_ULSig_FileType1)
        Me.GroupBox15.Controls.Add(Me.rdo_Images_ULSig_FileType)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.txt_Images_ULSig_SigData)
        Me.GroupBox15.Controls.Add(Me.Label28)
        Me.GroupBox15.Controls.Add(Me.txt_Images_ULSig_GatewayID)
        Me.GroupBox15.Controls.Add(Me.Label29)
        Me.GroupBox15.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(544, 96)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        '
        'rdo_Images_ULSig_FileType2
        '
        Me.rdo_Images_ULSig_FileType2.Location = New System.Drawing.Point(280, 40)
        Me.rdo_Images_ULSig_FileType2.Name = "rdo_Images_ULSig_FileType2"
        Me.rdo_Images_ULSig_FileType2.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULSig_FileType2.TabIndex = 7
        Me.rdo_Images_ULSig_FileType2.Text = "HYPERCOM"
        '
        'rdo_Images_ULSig_FileType1
        '
        Me.rdo_Images_ULSig_FileType1.Location = New System.Drawing.Point(200, 40)
        Me.rdo_Images_ULSig_FileType1.Name = "rdo_Images_ULSig_FileType1"
        Me.rdo_Images_ULSig_FileType1.Size = New System.Drawing.Size(80, 16)
        Me.rdo_Images_ULSig_FileType1.TabIndex = 6
        Me.rdo_Images_ULSig_FileType1.Text = "VERIFONE"
        '
        'rdo_Images_ULSig_FileType
        '
        Me.rdo_Images_ULSig_FileType.Checked = True
        Me.rdo_Images_ULSig_FileType.Location = New System.Drawing.Point(128, 40)
        Me.rdo_Images_ULSig_FileType.Name = "rdo_Images_ULSig_FileType"
        Me.rdo_Images_ULSig_FileType.Size = New System.Drawing.Size(72, 16)
        Me.rdo_Images_ULSig_FileType.TabIndex = 5
        Me.rdo_Images_ULSig_FileType.TabStop = True
        Me.rdo_Images_ULSig_FileType.Text = "TALDETO"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 40)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 23)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "FileType:"
        '
        'txt_Images_ULSig_SigData
        '
        Me.txt_Images_ULSig_SigData.Location = New System.Drawing.Point(192, 64)
        Me.txt_Images_ULSig_SigData.Name = "txt_Images_ULSig_SigData"
        Me.txt_Images_ULSig_SigData.Size = New System.Drawing.Size(336, 20)
        Me.txt_Images_ULSig_SigData.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 64)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(176, 23)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "SignatureData (in Base64 format):"
        '
        'txt_Images_ULSig_GatewayID
        '
        Me.txt_Images_ULSig_GatewayID.Location = New System.Drawing.Point(128, 16)
        Me.txt_Images_ULSig_GatewayID.Name = "txt_Images_ULSig_GatewayID"
        Me.txt_Images_ULSig_GatewayID.Size = New System.Drawing.Size(136, 20)
        Me.txt_Images_ULSig_GatewayID.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 23)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Gateway ID:"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.txt_Images_ULSig_SiteID)
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Controls.Add(Me.txt_Images_ULSig_Pwd)
        Me.GroupBox16.Controls.Add(Me.Label30)
        Me.GroupBox16.Controls.Add(Me.txt_Images_ULSig_UserID)
        Me.GroupBox16.Controls.Add(Me.Label31)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(224, 96)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.TabStop = False
        '
        'txt_Images_ULSig_SiteID
        '
        Me.txt_Images_ULSig_SiteID.Location = New System.Drawing.Point(104, 64)
        Me.txt_Images_ULSig_SiteID.Name = "txt_Images_ULSig_SiteID"
        Me.txt_Images_ULSig_SiteID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULSig_SiteID.TabIndex = 8
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 64)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 23)
        Me.Label43.TabIndex = 9
        Me.Label43.Text = "Site ID:"
        '
        'txt_Images_ULSig_Pwd
        '
        Me.txt_Images_ULSig_Pwd.Location = New System.Drawing.Point(104, 40)
        Me.txt_Images_ULSig_Pwd.Name = "txt_Images_ULSig_Pwd"
        Me.txt_Images_ULSig_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Images_ULSig_Pwd.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULSig_Pwd.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 23)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Password:"
        '
        'txt_Images_ULSig_UserID
        '
        Me.txt_Images_ULSig_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Images_ULSig_UserID.Name = "txt_Images_ULSig_UserID"
        Me.txt_Images_ULSig_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULSig_UserID.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 23)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "User Name:"
        '
        'tabImages_UploadCheck
        '
        Me.tabImages_UploadCheck.Controls.Add(Me.GroupBox13)
        Me.tabImages_UploadCheck.Controls.Add(Me.GroupBox17)
        Me.tabImages_UploadCheck.Location = New System.Drawing.Point(4, 22)
        Me.tabImages_UploadCheck.Name = "tabImages_UploadCheck"
        Me.tabImages_UploadCheck.Size = New System.Drawing.Size(800, 198)
        Me.tabImages_UploadCheck.TabIndex = 2
        Me.tabImages_UploadCheck.Text = "Upload Check"
        Me.tabImages_UploadCheck.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rdo_Images_ULChk_FileType2)
        Me.GroupBox13.Controls.Add(Me.rdo_Images_ULChk_FileType1)
        Me.GroupBox13.Controls.Add(Me.rdo_Images_ULChk_FileType)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.txt_Images_ULChk_ReceiptData)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Controls.Add(Me.txt_Images_ULChk_GatewayID)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(544, 96)
        Me.GroupBox13.TabIndex = 5
        Me.GroupBox13.TabStop = False
        '
        'rdo_Images_ULChk_FileType2
        '
        Me.rdo_Images_ULChk_FileType2.Location = New System.Drawing.Point(280, 40)
        Me.rdo_Images_ULChk_FileType2.Name = "rdo_Images_ULChk_FileType2"
        Me.rdo_Images_ULChk_FileType2.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULChk_FileType2.TabIndex = 7
        Me.rdo_Images_ULChk_FileType2.Text = "BMP"
        '
        'rdo_Images_ULChk_FileType1
        '
        Me.rdo_Images_ULChk_FileType1.Location = New System.Drawing.Point(200, 40)
        Me.rdo_Images_ULChk_FileType1.Name = "rdo_Images_ULChk_FileType1"
        Me.rdo_Images_ULChk_FileType1.Size = New System.Drawing.Size(80, 16)
        Me.rdo_Images_ULChk_FileType1.TabIndex = 6
        Me.rdo_Images_ULChk_FileType1.Text = "JPEG"
        '
        'rdo_Images_ULChk_FileType
        '
        Me.rdo_Images_ULChk_FileType.Checked = True
        Me.rdo_Images_ULChk_FileType.Location = New System.Drawing.Point(128, 40)
        Me.rdo_Images_ULChk_FileType.Name = "rdo_Images_ULChk_FileType"
        Me.rdo_Images_ULChk_FileType.Size = New System.Drawing.Size(72, 16)
        Me.rdo_Images_ULChk_FileType.TabIndex = 5
        Me.rdo_Images_ULChk_FileType.TabStop = True
        Me.rdo_Images_ULChk_FileType.Text = "TIFF"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 23)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "FileType:"
        '
        'txt_Images_ULChk_ReceiptData
        '
        Me.txt_Images_ULChk_ReceiptData.Location = New System.Drawing.Point(192, 64)
        Me.txt_Images_ULChk_ReceiptData.Name = "txt_Images_ULChk_ReceiptData"
        Me.txt_Images_ULChk_ReceiptData.Size = New System.Drawing.Size(336, 20)
        Me.txt_Images_ULChk_ReceiptData.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(176, 23)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Receipt Data (in Base64 format):"
        '
        'txt_Images_ULChk_GatewayID
        '
        Me.txt_Images_ULChk_GatewayID.Location = New System.Drawing.Point(128, 16)
        Me.txt_Images_ULChk_GatewayID.Name = "txt_Images_ULChk_GatewayID"
        Me.txt_Images_ULChk_GatewayID.Size = New System.Drawing.Size(136, 20)
        Me.txt_Images_ULChk_GatewayID.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(96, 23)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Gateway ID:"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.txt_Images_ULChk_SiteID)
        Me.GroupBox17.Controls.Add(Me.Label47)
        Me.GroupBox17.Controls.Add(Me.txt_Images_ULChk_Pass)
        Me.GroupBox17.Controls.Add(Me.Label48)
        Me.GroupBox17.Controls.Add(Me.txt_Images_ULChk_UserID)
        Me.GroupBox17.Controls.Add(Me.Label49)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(224, 96)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        '
        'txt_Images_ULChk_SiteID
        '
        Me.txt_Images_ULChk_SiteID.Location = New System.Drawing.Point(104, 64)
        Me.txt_Images_ULChk_SiteID.Name = "txt_Images_ULChk_SiteID"
        Me.txt_Images_ULChk_SiteID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULChk_SiteID.TabIndex = 8
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 64)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 23)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "Site ID:"
        '
        'txt_Images_ULChk_Pass
        '
        Me.txt_Images_ULChk_Pass.Location = New System.Drawing.Point(104, 40)
        Me.txt_Images_ULChk_Pass.Name = "txt_Images_ULChk_Pass"
        Me.txt_Images_ULChk_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Images_ULChk_Pass.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULChk_Pass.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(96, 23)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Password:"
        '
        'txt_Images_ULChk_UserID
        '
        Me.txt_Images_ULChk_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Images_ULChk_UserID.Name = "txt_Images_ULChk_UserID"
        Me.txt_Images_ULChk_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULChk_UserID.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 23)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "User Name:"
        '
        'tabImages_UploadReceipt
        '
        Me.tabImages_UploadReceipt.Controls.Add(Me.GroupBox18)
        Me.tabImages_UploadReceipt.Controls.Add(Me.GroupBox19)
        Me.tabImages_UploadReceipt.Location = New System.Drawing.Point(4, 22)
        Me.tabImages_UploadReceipt.Name = "tabImages_UploadReceipt"
        Me.tabImages_UploadReceipt.Size = New System.Drawing.Size(800, 198)
        Me.tabImages_UploadReceipt.TabIndex = 5
        Me.tabImages_UploadReceipt.Text = "Upload Receipt"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat7)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat6)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat5)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat4)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat3)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat2)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat1)
        Me.GroupBox18.Controls.Add(Me.rdo_Images_ULRec_FileFormat)
        Me.GroupBox18.Controls.Add(Me.Label50)
        Me.GroupBox18.Controls.Add(Me.txt_Images_ULRec_ReceiptData)
        Me.GroupBox18.Controls.Add(Me.Label51)
        Me.GroupBox18.Controls.Add(Me.txt_Images_ULRec_GatewayID)
        Me.GroupBox18.Controls.Add(Me.Label52)
        Me.GroupBox18.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(544, 173)
        Me.GroupBox18.TabIndex = 5
        Me.GroupBox18.TabStop = False
        '
        'rdo_Images_ULRec_FileFormat7
        '
        Me.rdo_Images_ULRec_FileFormat7.Location = New System.Drawing.Point(352, 64)
        Me.rdo_Images_ULRec_FileFormat7.Name = "rdo_Images_ULRec_FileFormat7"
        Me.rdo_Images_ULRec_FileFormat7.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULRec_FileFormat7.TabIndex = 12
        Me.rdo_Images_ULRec_FileFormat7.Text = "GIF"
        '
        'rdo_Images_ULRec_FileFormat6
        '
        Me.rdo_Images_ULRec_FileFormat6.Location = New System.Drawing.Point(280, 64)
        Me.rdo_Images_ULRec_FileFormat6.Name = "rdo_Images_ULRec_FileFormat6"
        Me.rdo_Images_ULRec_FileFormat6.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULRec_FileFormat6.TabIndex = 11
        Me.rdo_Images_ULRec_FileFormat6.Text = "PDF"
        '
        'rdo_Images_ULRec_FileFormat5
        '
        Me.rdo_Images_ULRec_FileFormat5.Location = New System.Drawing.Point(200, 64)
        Me.rdo_Images_ULRec_FileFormat5.Name = "rdo_Images_ULRec_FileFormat5"
        Me.rdo_Images_ULRec_FileFormat5.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULRec_FileFormat5.TabIndex = 10
        Me.rdo_Images_ULRec_FileFormat5.Text = "BMP"
        '
        'rdo_Images_ULRec_FileFormat4
        '
        Me.rdo_Images_ULRec_FileFormat4.Location = New System.Drawing.Point(128, 64)
        Me.rdo_Images_ULRec_FileFormat4.Name = "rdo_Images_ULRec_FileFormat4"
        Me.rdo_Images_ULRec_FileFormat4.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULRec_FileFormat4.TabIndex = 9
        Me.rdo_Images_ULRec_FileFormat4.Text = "BinPrtStrm"
        '
        'rdo_Images_ULRec_FileFormat3
        '
        Me.rdo_Images_ULRec_FileFormat3.Location = New System.Drawing.Point(352, 40)
        Me.rdo_Images_ULRec_FileFormat3.Name = "rdo_Images_ULRec_FileFormat3"
        Me.rdo_Images_ULRec_FileFormat3.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULRec_FileFormat3.TabIndex = 8
        Me.rdo_Images_ULRec_FileFormat3.Text = "JPEG"
        '
        'rdo_Images_ULRec_FileFormat2
        '
        Me.rdo_Images_ULRec_FileFormat2.Location = New System.Drawing.Point(280, 40)
        Me.rdo_Images_ULRec_FileFormat2.Name = "rdo_Images_ULRec_FileFormat2"
        Me.rdo_Images_ULRec_FileFormat2.Size = New System.Drawing.Size(88, 16)
        Me.rdo_Images_ULRec_FileFormat2.TabIndex = 7
        Me.rdo_Images_ULRec_FileFormat2.Text = "ASCII"
        '
        'rdo_Images_ULRec_FileFormat1
        '
        Me.rdo_Images_ULRec_FileFormat1.Location = New System.Drawing.Point(200, 40)
        Me.rdo_Images_ULRec_FileFormat1.Name = "rdo_Images_ULRec_FileFormat1"
        Me.rdo_Images_ULRec_FileFormat1.Size = New System.Drawing.Size(80, 16)
        Me.rdo_Images_ULRec_FileFormat1.TabIndex = 6
        Me.rdo_Images_ULRec_FileFormat1.Text = "TIFF"
        '
        'rdo_Images_ULRec_FileFormat
        '
        Me.rdo_Images_ULRec_FileFormat.Checked = True
        Me.rdo_Images_ULRec_FileFormat.Location = New System.Drawing.Point(128, 40)
        Me.rdo_Images_ULRec_FileFormat.Name = "rdo_Images_ULRec_FileFormat"
        Me.rdo_Images_ULRec_FileFormat.Size = New System.Drawing.Size(72, 16)
        Me.rdo_Images_ULRec_FileFormat.TabIndex = 5
        Me.rdo_Images_ULRec_FileFormat.TabStop = True
        Me.rdo_Images_ULRec_FileFormat.Text = "HTML"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(8, 40)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 23)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "FileType:"
        '
        'txt_Images_ULRec_ReceiptData
        '
        Me.txt_Images_ULRec_ReceiptData.Location = New System.Drawing.Point(192, 104)
        Me.txt_Images_ULRec_ReceiptData.Name = "txt_Images_ULRec_ReceiptData"
        Me.txt_Images_ULRec_ReceiptData.Size = New System.Drawing.Size(336, 20)
        Me.txt_Images_ULRec_ReceiptData.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(8, 104)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(176, 23)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "SignatureData (in Base64 format):"
        '
        'txt_Images_ULRec_GatewayID
        '
        Me.txt_Images_ULRec_GatewayID.Location = New System.Drawing.Point(128, 16)
        Me.txt_Images_ULRec_GatewayID.Name = "txt_Images_ULRec_GatewayID"
        Me.txt_Images_ULRec_GatewayID.Size = New System.Drawing.Size(136, 20)
        Me.txt_Images_ULRec_GatewayID.TabIndex = 0
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(8, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(96, 23)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Gateway ID:"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.txt_Images_ULRec_SiteID)
        Me.GroupBox19.Controls.Add(Me.Label53)
        Me.GroupBox19.Controls.Add(Me.txt_Images_ULRec_Pass)
        Me.GroupBox19.Controls.Add(Me.Label54)
        Me.GroupBox19.Controls.Add(Me.txt_Images_ULRec_UserID)
        Me.GroupBox19.Controls.Add(Me.Label55)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(224, 96)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        '
        'txt_Images_ULRec_SiteID
        '
        Me.txt_Images_ULRec_SiteID.Location = New System.Drawing.Point(104, 64)
        Me.txt_Images_ULRec_SiteID.Name = "txt_Images_ULRec_SiteID"
        Me.txt_Images_ULRec_SiteID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULRec_SiteID.TabIndex = 8
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 64)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(64, 23)
        Me.Label53.TabIndex = 9
        Me.Label53.Text = "Site ID:"
        '
        'txt_Images_ULRec_Pass
        '
        Me.txt_Images_ULRec_Pass.Location = New System.Drawing.Point(104, 40)
        Me.txt_Images_ULRec_Pass.Name = "txt_Images_ULRec_Pass"
        Me.txt_Images_ULRec_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Images_ULRec_Pass.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULRec_Pass.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 40)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 23)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Password:"
        '
        'txt_Images_ULRec_UserID
        '
        Me.txt_Images_ULRec_UserID.Location = New System.Drawing.Point(104, 16)
        Me.txt_Images_ULRec_UserID.Name = "txt_Images_ULRec_UserID"
        Me.txt_Images_ULRec_UserID.Size = New System.Drawing.Size(112, 20)
        Me.txt_Images_ULRec_UserID.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(8, 16)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(96, 23)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "User Name:"
        '
        'lblImages_TabDescription
        '
        Me.lblImages_TabDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImages_TabDescription.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblImages_TabDescription.Location = New System.Drawing.Point(8, 8)
        Me.lblImages_TabDescription.Name = "lblImages_TabDescription"
        Me.lblImages_TabDescription.Size = New System.Drawing.Size(808, 40)
        Me.lblImages_TabDescription.TabIndex = 8
        Me.lblImages_TabDescription.Text = "DownloadImage"
        Me.lblImages_TabDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgShowResults
        '
        Me.dgShowResults.DataMember = ""
        Me.dgShowResults.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgShowResults.Location = New System.Drawing.Point(8, 8)
        Me.dgShowResults.Name = "dgShowResults"
        Me.dgShowResults.ReadOnly = True
        Me.dgShowResults.Size = New System.Drawing.Size(912, 296)
        Me.dgShowResults.TabIndex = 2
        '
        'btnExecute
        '
        Me.btnExecute.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExecute.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExecute.Location = New System.Drawing.Point(8, 24)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(80, 48)
        Me.btnExecute.TabIndex = 29
        Me.btnExecute.Text = "&Enter"
        Me.btnExecute.UseVisualStyleBackColor = False
        '
        'btnQuit
        '
        Me.btnQuit.Location = New System.Drawing.Point(8, 200)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(80, 48)
        Me.btnQuit.TabIndex = 30
        Me.btnQuit.Text = "&Quit"
        '
        'btnClearData
        '
        Me.btnClearData.BackColor = System.Drawing.Color.OrangeRed
        Me.btnClearData.Location = New System.Drawing.Point(8, 112)
        Me.btnClearData.Name = "btnClearData"
        Me.btnClearData.Size = New System.Drawing.Size(80, 48)
        Me.btnClearData.TabIndex = 31
        Me.btnClearData.Text = "&Clear Data"
        Me.btnClearData.UseVisualStyleBackColor = False
        '
        'lblRowsCount
        '
        Me.lblRowsCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRowsCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRowsCount.Location = New System.Drawing.Point(8, 272)
        Me.lblRowsCount.Name = "lblRowsCount"
        Me.lblRowsCount.Size = New System.Drawing.Size(80, 23)
        Me.lblRowsCount.TabIndex = 32
        Me.lblRowsCount.Text = "Rows: "
        Me.lblRowsCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRowsCount.Visible = False
        '
        'grpButtons
        '
        Me.grpButtons.Controls.Add(Me.btnExecute)
        Me.grpButtons.Controls.Add(Me.btnClearData)
        Me.grpButtons.Controls.Add(Me.btnQuit)
        Me.grpButtons.Controls.Add(Me.lblRowsCount)
        Me.grpButtons.Location = New System.Drawing.Point(848, 0)
        Me.grpButtons.Name = "grpButtons"
        Me.grpButtons.Size = New System.Drawing.Size(96, 304)
        Me.grpButtons.TabIndex = 33
        Me.grpButtons.TabStop = False
        '
        'tabResultsView
        '
        Me.tabResultsView.Controls.Add(Me.tabView_DataGrid)
        Me.tabResultsView.Controls.Add(Me.tabView_XMLText)
        Me.tabResultsView.Controls.Add(Me.tabView_Response)
        Me.tabResultsView.Location = New System.Drawing.Point(8, 360)
        Me.tabResultsView.Name = "tabResultsView"
        Me.tabResultsView.SelectedIndex = 0
        Me.tabResultsView.Size = New System.Drawing.Size(936, 336)
        Me.tabResultsView.TabIndex = 34
        '
        'tabView_DataGrid
        '
        Me.tabView_DataGrid.Controls.Add(Me.dgShowResults)
        Me.tabView_DataGrid.Location = New System.Drawing.Point(4, 22)
        Me.tabView_DataGrid.Name = "tabView_DataGrid"
        Me.tabView_DataGrid.Size = New System.Drawing.Size(928, 310)
        Me.tabView_DataGrid.TabIndex = 0
        Me.tabView_DataGrid.Text = "Data Grid"
        '
        'tabView_XMLText
        '
        Me.tabView_XMLText.Controls.Add(Me.txtXMLResults)
        Me.tabView_XMLText.Location = New System.Drawing.Point(4, 22)
        Me.tabView_XMLText.Name = "tabView_XMLText"
        Me.tabView_XMLText.Size = New System.Drawing.Size(928, 310)
        Me.tabView_XMLText.TabIndex = 1
        Me.tabView_XMLText.Text = "XML Text"
        '
        'txtXMLResults
        '
        Me.txtXMLResults.BackColor = System.Drawing.Color.White
        Me.txtXMLResults.Location = New System.Drawing.Point(8, 8)
        Me.txtXMLResults.Multiline = True
        Me.txtXMLResults.Name = "txtXMLResults"
        Me.txtXMLResults.ReadOnly = True
        Me.txtXMLResults.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtXMLResults.Size = New System.Drawing.Size(912, 296)
        Me.txtXMLResults.TabIndex = 0
        '
        'tabView_Response
        '
        Me.tabView_Response.Controls.Add(Me.GroupBox75)
        Me.tabView_Response.Location = New System.Drawing.Point(4, 22)
        Me.tabView_Response.Name = "tabView_Response"
        Me.tabView_Response.Size = New System.Drawing.Size(928, 310)
        Me.tabView_Response.TabIndex = 2
        Me.tabView_Response.Text = "Response"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.txt_Response_URL)
        Me.GroupBox75.Controls.Add(Me.Label217)
        Me.GroupBox75.Controls.Add(Me.txt_Response_Desc)
        Me.GroupBox75.Controls.Add(Me.Label216)
        Me.GroupBox75.Controls.Add(Me.txt_Response_Code)
        Me.GroupBox75.Controls.Add(Me.Label214)
        Me.GroupBox75.Controls.Add(Me.txt_Response_Response)
        Me.GroupBox75.Controls.Add(Me.Label215)
        Me.GroupBox75.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(904, 120)
        Me.GroupBox75.TabIndex = 1
        Me.GroupBox75.TabStop = False
        '
        'txt_Response_URL
        '
        Me.txt_Response_URL.BackColor = System.Drawing.Color.White
        Me.txt_Response_URL.Location = New System.Drawing.Point(104, 88)
        Me.txt_Response_URL.Name = "txt_Response_URL"
        Me.txt_Response_URL.ReadOnly = True
        Me.txt_Response_URL.Size = New System.Drawing.Size(792, 20)
        Me.txt_Response_URL.TabIndex = 6
        '
        'Label217
        '
        Me.Label217.Location = New System.Drawing.Point(8, 88)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(96, 23)
        Me.Label217.TabIndex = 7
        Me.Label217.Text = "Response URL:"
        '
        'txt_Response_Desc
        '
        Me.txt_Response_Desc.BackColor = System.Drawing.Color.White
        Me.txt_Response_Desc.Location = New System.Drawing.Point(104, 64)
        Me.txt_Response_Desc.Name = "txt_Response_Desc"
        Me.txt_Response_Desc.ReadOnly = True
        Me.txt_Response_Desc.Size = New System.Drawing.Size(792, 20)
        Me.txt_Response_Desc.TabIndex = 4
        '
        'Label216
        '
        Me.Label216.Location = New System.Drawing.Point(8, 64)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(96, 23)
        Me.Label216.TabIndex = 5
        Me.Label216.Text = "Description:"
        '
        'txt_Response_Code
        '
        Me.txt_Response_Code.BackColor = System.Drawing.Color.White
        Me.txt_Response_Code.Location = New System.Drawing.Point(104, 40)
        Me.txt_Response_Code.Name = "txt_Response_Code"
        Me.txt_Response_Code.ReadOnly = True
        Me.txt_Response_Code.Size = New System.Drawing.Size(792, 20)
        Me.txt_Response_Code.TabIndex = 1
        '
        'Label214
        '
        Me.Label214.Location = New System.Drawing.Point(8, 40)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(96, 23)
        Me.Label214.TabIndex = 3
        Me.Label214.Text = "Response Code:"
        '
        'txt_Response_Response
        '
        Me.txt_Response_Response.BackColor = System.Drawing.Color.White
        Me.txt_Response_Response.Location = New System.Drawing.Point(104, 16)
        Me.txt_Response_Response.Name = "txt_Response_Response"
        Me.txt_Response_Response.ReadOnly = True
        Me.txt_Response_Response.Size = New System.Drawing.Size(792, 20)
        Me.txt_Response_Response.TabIndex = 0
        '
        'Label215
        '
        Me.Label215.Location = New System.Drawing.Point(8, 16)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(96, 23)
        Me.Label215.TabIndex = 2
        Me.Label215.Text = "Response:"
        '
        'txt_Report_GetDailySummary_BankID
        '
        Me.txt_Report_GetDailySummary_BankID.Location = New System.Drawing.Point(106, 40)
        Me.txt_Report_GetDailySummary_BankID.Name = "txt_Report_GetDailySummary_BankID"
        Me.txt_Report_GetDailySummary_BankID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetDailySummary_BankID.TabIndex = 19
        '
        'txt_Report_GetDailySummary_ClientID
        '
        Me.txt_Report_GetDailySummary_ClientID.Location = New System.Drawing.Point(106, 64)
        Me.txt_Report_GetDailySummary_ClientID.Name = "txt_Report_GetDailySummary_ClientID"
        Me.txt_Report_GetDailySummary_ClientID.Size = New System.Drawing.Size(104, 20)
        Me.txt_Report_GetDailySummary_ClientID.TabIndex = 20
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(952, 706)
        Me.Controls.Add(Me.tabResultsView)
        Me.Controls.Add(Me.grpButtons)
        Me.Controls.Add(Me.tabMainMenu)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transact/Report/Image Tool (Exerciser)"
        Me.tabMainMenu.ResumeLayout(False)
        Me.tabTransact.ResumeLayout(False)
        Me.tab_Transact.ResumeLayout(False)
        Me.tabTransact_PostXML.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.tabTransact_PostHTTP.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.tabTransact_CloseBatch.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.tabReport.ResumeLayout(False)
        Me.tab_Report.ResumeLayout(False)
        Me.tabReport_GetBatchHistory.ResumeLayout(False)
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.tabReport_GetClosedBatchTransactions.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.tabReport_GetOpenAuths.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tabReport_GetOpenBatch.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabReport_SearchTransactions.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.tabReport_GetTransactionDetails.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tabReport_GetBatchHistory2.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.tabReport_GetBatchSummary.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.tabReport_GetDailySummary.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.tabImages.ResumeLayout(False)
        Me.tab_Image.ResumeLayout(False)
        Me.tabImages_DownloadSignature.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.tabImages_DownloadCheck.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.tabImages_DownloadReceipt.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.tabImages_UploadSignature.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.tabImages_UploadCheck.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.tabImages_UploadReceipt.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.dgShowResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpButtons.ResumeLayout(False)
        Me.tabResultsView.ResumeLayout(False)
        Me.tabView_DataGrid.ResumeLayout(False)
        Me.tabView_XMLText.ResumeLayout(False)
        Me.tabView_XMLText.PerformLayout()
        Me.tabView_Response.ResumeLayout(False)
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
