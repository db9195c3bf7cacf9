Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_Images_ULSig_SigData As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULSig_GatewayID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULSig_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_Images_ULSig_UserID As System.Windows.Forms.TextBox
    Friend WithEvents tab_Image As System.Windows.Forms.TabControl
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txt_Trans_PostXML_Ver As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents txt_Trans_PostXML_Product As TextBox
    Friend WithEvents txt_Trans_PostXML_Key As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents btnLoadXML As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
