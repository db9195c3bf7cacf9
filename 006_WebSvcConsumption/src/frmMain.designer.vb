Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.frmMain)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents dgShowResults As System.Windows.Forms.DataGrid
    Friend WithEvents tabMainMenu As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents btnExecute As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnClearData As System.Windows.Forms.Button
    Friend WithEvents lblRowsCount As System.Windows.Forms.Label
    Friend WithEvents GroupBox50 As System.Windows.Forms.GroupBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents GroupBox54 As System.Windows.Forms.GroupBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents tabResultsView As System.Windows.Forms.TabControl
    Friend WithEvents tabView_DataGrid As System.Windows.Forms.TabPage
    Friend WithEvents txtXMLResults As System.Windows.Forms.TextBox
    Friend WithEvents tabView_XMLText As System.Windows.Forms.TabPage
    Friend WithEvents tabView_Response As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox75 As System.Windows.Forms.GroupBox
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents txt_Response_Code As System.Windows.Forms.TextBox
    Friend WithEvents txt_Response_Response As System.Windows.Forms.TextBox
    Friend WithEvents txt_Response_Desc As System.Windows.Forms.TextBox
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents txt_Response_URL As System.Windows.Forms.TextBox
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents grpButtons As System.Windows.Forms.GroupBox
    Friend WithEvents tabTransact As System.Windows.Forms.TabPage
    Friend WithEvents tabTransact_CloseBatch As System.Windows.Forms.TabPage
    Friend WithEvents tabReport As System.Windows.Forms.TabPage
    Friend WithEvents txt_Trans_CloseBatch_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Trans_CloseBatch_UserID As System.Windows.Forms.TextBox
    Friend WithEvents tabTransact_PostHTTP As System.Windows.Forms.TabPage
    Friend WithEvents txt_Trans_PostHTTP_PostData As System.Windows.Forms.TextBox
    Friend WithEvents tabTransact_PostXML As System.Windows.Forms.TabPage
    Friend WithEvents txt_Trans_PostXML_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Trans_PostXML_ClientID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Trans_CloseBatch_BatchNum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_CloseBatch_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_PostXML_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_PostXML_PriceID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_PostXML_XMLData As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tab_Transact As System.Windows.Forms.TabControl
    Friend WithEvents tab_Report As System.Windows.Forms.TabControl
    Friend WithEvents tabReport_GetBatchHistory As System.Windows.Forms.TabPage
    Friend WithEvents txt_Report_GetBatchHistory_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetBatchHistory_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetBatchHistory_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetBatchHistory_UserID As System.Windows.Forms.TextBox
    Friend WithEvents tabReport_GetClosedBatchTransactions As System.Windows.Forms.TabPage
    Friend WithEvents txt_Report_GetClosedBatchTrans_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetClosedBatchTrans_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetClosedBatchTrans_UserID As System.Windows.Forms.TextBox
    Friend WithEvents tabReport_GetOpenAuths As System.Windows.Forms.TabPage
    Friend WithEvents tabReport_GetOpenBatch As System.Windows.Forms.TabPage
    Friend WithEvents tabReport_GetTransactionDetails As System.Windows.Forms.TabPage
    Friend WithEvents tabReport_SearchTransactions As System.Windows.Forms.TabPage
    Friend WithEvents txt_Report_GetBatchHistory_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetClosedBatchTrans_BatchID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetOpenAuths_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenAuths_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenAuths_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetOpenAuths_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenAuths_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetOpenBatch_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
