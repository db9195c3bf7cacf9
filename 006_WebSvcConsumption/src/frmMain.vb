Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring a control field WithEvents hooks up any method whose Handles clause names it
    ''' whenever a control is assigned to the field. Reassigning the field unhooks the old control,
    ''' so replacing a control at run time keeps its handlers.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text returns an empty string rather than Nothing when nothing has been typed, so
    ''' reading any text box here needs no null check, though the value may still be blank.
    ''' </summary>
    Friend WithEvents txt_Report_GetOpenBatch_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetOpenBatch_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' If this text is converted with Integer.Parse, leading and trailing spaces are accepted by
    ''' default, so " 12 " gives 12, but an empty box throws FormatException.
    ''' </summary>
    Friend WithEvents txt_Report_GetTransDetails_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetTransDetails_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetTransDetails_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The search text reaches code as an ordinary string and is not checked as XML while typed, so
    ''' parsing it with XmlDocument.LoadXml throws XmlException on malformed or empty text.
    ''' </summary>
    Friend WithEvents txt_Report_SearchTrans_SearchXML As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The record limit is held as text. Converting it with Integer.Parse or CInt throws on an
    ''' empty or non-numeric entry, while TryParse returns False instead.
    ''' </summary>
    Friend WithEvents txt_Report_SearchTrans_MaxRecs As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_SearchTrans_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_SearchTrans_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' When ThreeState is on, CheckBox.Checked is True for both the Checked and the Indeterminate
    ''' states; only CheckState tells those two apart.
    ''' </summary>
    Friend WithEvents chk_Report_SearchTrans_RecCountOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblTransact_TabDescription As System.Windows.Forms.Label
    Friend WithEvents lblReport_TabDescription As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls on a TabPage that is not selected still exist and keep their values, so each tab's
    ''' inputs persist while the user moves between tabs.
    ''' </summary>
    Friend WithEvents tabImages As System.Windows.Forms.TabPage
    Friend WithEvents lblImages_TabDescription As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tabImages_DownloadSignature As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_UploadSignature As System.Windows.Forms.TabPage
    Friend WithEvents txt_Images_DLImage_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_DLImage_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_DLImage_UserID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Images_DLSig_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Images_DLSig_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txt_Images_DLSig_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength, 32767 characters by default, limits only what the user types or pastes. Text
    ''' assigned to Text from code is not cut, so long data set programmatically is kept whole.
    ''' </summary>
    Friend WithEvents txt_Images_ULSig_SigData As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULSig_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULSig_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULSig_UserID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With no pages in the control, SelectedIndex is -1 and SelectedTab is Nothing, so code
    ''' reading the current tab must allow for that case.
    ''' </summary>
    Friend WithEvents tab_Image As System.Windows.Forms.TabControl
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_PostXML_Ver As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_PostXML_Product As System.Windows.Forms.TextBox
    Friend WithEvents txt_Trans_PostXML_Key As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking the button raises Click, and through WithEvents a method declared with Handles
    ''' btnLoadXML.Click runs each time without any AddHandler call.
    ''' </summary>
    Friend WithEvents btnLoadXML As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when a file was chosen and DialogResult.Cancel when
    ''' the dialog is dismissed, so the result must be tested before FileName is used.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Dates are typed as free text. DateTime.Parse reads them under the machine's current culture,
    ''' so the same digits can give swapped day and month values on systems with different regional
    ''' settings. TryParse returns False on empty text instead of throwing, and ParseExact with a
    ''' fixed format removes the ambiguity.
    ''' </summary>
    Friend WithEvents txt_Report_SearchTrans_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_SearchTrans_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txt_Images_ULSig_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order in which tabs appear comes from the TabPages collection of their TabControl, not
    ''' from the order of these field declarations.
    ''' </summary>
    Friend WithEvents tabImages_DownloadCheck As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_UploadCheck As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_DownloadReceipt As System.Windows.Forms.TabPage
    Friend WithEvents tabImages_UploadReceipt As System.Windows.Forms.TabPage
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons exclude each other only among siblings in the same parent container. Moving
    ''' one of these three into another GroupBox would let two be checked at once.
    ''' </summary>
    Friend WithEvents rdo_Images_ULSig_FileType As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' With AutoCheck at its default of True, checking one button clears its siblings. No
    ''' group-level value exists, so the chosen type is found by testing Checked on each of the
    ''' three in turn.
    ''' </summary>
    Friend WithEvents rdo_Images_ULSig_FileType1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULSig_FileType2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same sibling rule holds for these three check file-type buttons, so they must stay in
    ''' one container.
    ''' </summary>
    Friend WithEvents rdo_Images_ULChk_FileType2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULChk_FileType1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' If none of the three is checked at start, testing each Checked can find all False, so code
    ''' reading the choice needs a fallback for that case.
    ''' </summary>
    Friend WithEvents rdo_Images_ULChk_FileType As System.Windows.Forms.RadioButton
    Friend WithEvents txt_Images_ULChk_ReceiptData As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULChk_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULChk_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULChk_UserID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txt_Images_ULChk_Pass As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The receipt format choice spans eight buttons, FileFormat through FileFormat7. All eight
    ''' must share a parent for only one of them to be checked.
    ''' </summary>
    Friend WithEvents rdo_Images_ULRec_FileFormat2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULRec_FileFormat1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULRec_FileFormat As System.Windows.Forms.RadioButton
    Friend WithEvents txt_Images_ULRec_ReceiptData As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULRec_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULRec_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULRec_Pass As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULRec_UserID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckedChanged fires twice per change, once on the button being cleared and once on the
    ''' button being checked. A handler shared by these buttons must therefore test the sender's
    ''' Checked before acting.
    ''' </summary>
    Friend WithEvents rdo_Images_ULRec_FileFormat3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULRec_FileFormat4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULRec_FileFormat5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULRec_FileFormat6 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Images_ULRec_FileFormat7 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txt_Images_DLRec_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_DLRec_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents tabReport_GetBatchHistory2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetBatchHistory2_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetBatchHistory2_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetBatchHistory2_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetBatchHistory2_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetBatchHistory2_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents tabReport_GetBatchSummary As System.Windows.Forms.TabPage
    Friend WithEvents tabReport_GetDailySummary As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetBatchSummary_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetBatchSummary_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetBatchSummary_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetBatchSummary_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetBatchSummary_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' The daily summary tab has extra text boxes, for the MetaBankID, ClientID and BankID, that
    ''' the two batch report tabs do not have.
    ''' </summary>
    Friend WithEvents txt_Report_GetDailySummary_MetaBankID As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' These dates are plain text like the search dates, so the same culture rule applies when they
    ''' are parsed.
    ''' </summary>
    Friend WithEvents txt_Report_GetDailySummary_EndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetDailySummary_SiteID As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetDailySummary_StartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Report_GetDailySummary_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetDailySummary_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txt_Report_GetDailySummary_ClientID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Report_GetDailySummary_BankID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Field declaration order has no effect on layout. Position comes from Location, and stacking
    ''' comes from the order in which controls are added to their parent's Controls collection.
    ''' </summary>
    Friend WithEvents txt_Images_DLRec_UserID As System.Windows.Forms.TextBox

#End Region


    ' these hold the values for the PostXML function

    Dim mClientID As String
    ''' <summary>
    ''' A class-level Dim is Private, and each of these strings is Nothing until assigned.
    ''' Concatenation treats Nothing as an empty string, but calling a method on it, such as Trim or
    ''' Length, throws a NullReferenceException.
    ''' </summary>
    Dim mSiteID As String
    ''' <summary>
    ''' A class-level Dim is per instance, so a second frmMain instance starts with its own
    ''' unassigned copies of these fields rather than sharing values with the first.
    ''' </summary>
    Dim mPriceID As String
    ''' <summary>
    ''' Strings are immutable, so a value held here cannot be overwritten in place. Assigning a new
    ''' value only replaces the reference, and the old text stays in memory until it is collected.
    ''' </summary>
    Dim mPassword As String

    ''' <summary>
    ''' These three are also Nothing until a value is stored in them, so the same rule applies when
    ''' they are read before that.
    ''' </summary>
    Dim mProduct As String
    ''' <summary>
    ''' String.IsNullOrEmpty covers both the unassigned Nothing state and an empty string in one
    ''' test.
    ''' </summary>
    Dim mVer As String
    ''' <summary>
    ''' The VB = operator treats Nothing as equal to an empty string, so mKey = "" is True while
    ''' mKey is unassigned; only Is Nothing tells the two states apart.
    ''' </summary>
    Dim mKey As String


End Class
