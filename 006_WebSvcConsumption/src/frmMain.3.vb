Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The daily summary tab has extra text boxes, for the MetaBankID, ClientID and BankID, that
    ''' the two batch report tabs do not have.
    ''' </summary>
    Friend WithEvents txt_Report_GetDailySummary_MetaBankID As System.Windows.Forms.TextBox

#End Region

End Class
