Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pnl_gm200 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm203 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm202 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm201 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm200 As System.Windows.Forms.Button
    Friend WithEvents Cmb_Lst02 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel29 As System.Windows.Forms.Panel


    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm300 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm303 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm302 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm301 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm300 As System.Windows.Forms.Button
    Friend WithEvents Cmb_Lst03 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ300 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm500 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm500 As System.Windows.Forms.Button
    Friend WithEvents Cmb_Lst05 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ501 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Tni_heni As System.Windows.Forms.Label
    Friend WithEvents Tab_P004 As System.Windows.Forms.TabPage
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Txt_Lst02 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm407 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm406 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm405 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm404 As System.Windows.Forms.Button
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm400 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm403 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm402 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm401 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm400 As System.Windows.Forms.Button
    Friend WithEvents Cmb_Lst04 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_c_Ork0 As System.Windows.Forms.Label
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
End Class
