Partial Class frmTabGnk
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm1007 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm1011 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm1015 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm1019 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm1001 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0801 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm1002 As TextBox
    Friend WithEvents Txt_gm1006 As TextBox
    Friend WithEvents Txt_gm1010 As TextBox
    Friend WithEvents Txt_gm1014 As TextBox
    Friend WithEvents Txt_gm1018 As TextBox
    Friend WithEvents Pnl_gm1000 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0800 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm1000 As TextBox
    Friend WithEvents Txt_gm1001 As TextBox
    Friend WithEvents Txt_gm1004 As TextBox
    Friend WithEvents Txt_gm1005 As TextBox
    Friend WithEvents Txt_gm1008 As TextBox
    Friend WithEvents Txt_gm1009 As TextBox
    Friend WithEvents Txt_gm1012 As TextBox
    Friend WithEvents Txt_gm1013 As TextBox
    Friend WithEvents Txt_gm1016 As TextBox
    Friend WithEvents Txt_gm1017 As TextBox
    Friend WithEvents Lbl_gm0816 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0815 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0814 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0813 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0812 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0811 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0810 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm1004 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0902 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0905 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0903 As System.Windows.Forms.TextBox

End Class
