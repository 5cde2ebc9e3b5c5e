Partial Class frmTabKui
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0441 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0410 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0404 As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0403 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm0400 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0402 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0401 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0416 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0420 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0423 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0419 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0417 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0418 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0421 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0422 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0424 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0423 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0425 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0426 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0414 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0419 As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0418 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm0412 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0417 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0416 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0418 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0434 As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0433 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm0424 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0432 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0431 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0421 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0402 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_gm0444 As System.Windows.Forms.TextBox
End Class
