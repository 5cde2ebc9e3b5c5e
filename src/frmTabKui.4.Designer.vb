Partial Class frmTabKui
    Inherits System.Windows.Forms.Form

    Friend WithEvents Cmb_gm0441 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0445 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0442 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0443 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0422 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0423 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0424 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0411 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0403 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0400 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0401 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0402 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0436 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0404 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0406 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0407 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0405 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0417 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0401 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_gm0429 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm0440 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0430 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0427 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0428 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0419 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0426 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0402 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0425 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0427 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0438 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0428 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0436 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0435 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0437 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0413 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0414 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm0439 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0415 As System.Windows.Forms.TextBox
End Class
