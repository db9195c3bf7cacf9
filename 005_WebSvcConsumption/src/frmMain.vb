' Starts a Windows Forms client and declares the main form's state and controls. The shared Main
' installs a process-wide certificate policy before running the form, so every web service call
' the form later makes goes through that policy. The constructor builds the controls through
' InitializeComponent and then shows a modal notice. Dispose releases the designer's component
' container before handing off to the base form.
Imports System

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Class Level Vars"
    ''' <summary>
    ''' Class-level string fields; because the class is Partial, code in any part of frmMain can
    ''' read or set them.
    ''' </summary>
    Private mTestUserID As String
    Private mTestUserPW As String
    Private mClientID As String
    Private mSiteID As String
    Private mPriceID As String
    Private mPassword As String
    Private mProduct As String
    Private mVer As String
    Private mKey As String

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for COM-based features such
    ''' as dialogs and the clipboard.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' The program's certificate policy decides which server certificates the web service
        ' calls accept.
        System.Net.ServicePointManager.CertificatePolicy = New CertificateIssues()
        ' Application.Run blocks until the form closes, so the certificate policy set above is
        ' already in place for the whole life of the form.
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' The order matters here: MyBase.New sets up the base Form, and InitializeComponent must run
    ''' before any control field is touched, or those fields are still Nothing.
    ''' </summary>
    Public Sub New()
        ' Runs the base Form constructor before this form's own setup.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        MsgBox("NOTE: This application does not do error checking on input for correct data existance in fields. It is not designed to be an actual production application. It's only purpose is to demonstrate coding techniques and give generic programming examples that are necessary in performing transactions using the WEB services. Code designed for actual use should test all input fields for proper content before calling each WEB service method.", MsgBoxStyle.Information, "NOTE")
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when the call comes from Dispose() rather than the finalizer; only
        ' then is it correct to release other managed objects.
        If disposing Then
            ' components stays Nothing when the designer created no container-tracked components,
            ' so the check prevents a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases, so its window handle and child controls are
        ' released even on the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures in any part of the class attach to these controls' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents dgShowResults As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' The TabControl that holds the tab pages declared below, such as tabImages.
    ''' </summary>
    Friend WithEvents tabMainMenu As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The txt_ controls follow the pattern txt_Section_Method_Field, so each text box feeds one
    ''' input of one web service call.
    ''' </summary>
    Friend WithEvents txt_Report_GetOpenAuths_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Although it is grouped with the GetOpenAuths boxes, this box carries the GetClosedBatchTrans
    ''' BatchID input.
    ''' </summary>
    Friend WithEvents txt_Report_GetClosedBatchTrans_BatchID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetOpenAuths_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenAuths_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetOpenAuths_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inputs for the DLSig call: UserID, Pwd and GatewayID.
    ''' </summary>
    Friend WithEvents txt_Images_DLSig_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txt_Images_DLSig_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txt_Images_DLSig_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Inputs for the DLImage call, including a default file name in
    ''' txt_Images_DLImage_DefFileName.
    ''' </summary>
    Friend WithEvents txt_Images_DLImage_UserID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_DLImage_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_DLImage_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_DLImage_DefFileName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These four pages sit under the tabImages section and cover uploading and downloading
    ''' signatures and images.
    ''' </summary>
    Friend WithEvents tabImages_UploadSignature As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_UploadImages As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_DownloadSignature As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_DownloadImage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents lblImages_TabDescription As System.Windows.Forms.Label
    Friend WithEvents tabImages As System.Windows.Forms.TabPage
    Friend WithEvents lblReport_TabDescription As System.Windows.Forms.Label
    Friend WithEvents lblTransact_TabDescription As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox gives a Boolean input to SearchTrans, unlike the other SearchTrans inputs, which
    ''' are text.
    ''' </summary>
    Friend WithEvents chk_Report_SearchTrans_RecCountOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_SearchTrans_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_SearchTrans_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_SearchTrans_MaxRecs As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the SearchXML text that is passed to SearchTrans, next to the MaxRecs limit box.
    ''' </summary>
    Friend WithEvents txt_Report_SearchTrans_SearchXML As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inputs for the GetTransDetails call: UserID, Pwd and GatewayID.
    ''' </summary>
    Friend WithEvents txt_Report_GetTransDetails_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetTransDetails_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetTransDetails_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inputs for the GetOpenBatch call: UserID, Pwd and SiteID.
    ''' </summary>
    Friend WithEvents txt_Report_GetOpenBatch_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenBatch_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenBatch_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenAuths_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
#End Region

End Class
