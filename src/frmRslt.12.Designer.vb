Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel108 As System.Windows.Forms.Panel
    Friend WithEvents Panel110 As System.Windows.Forms.Panel
    Friend WithEvents Panel112 As System.Windows.Forms.Panel
    Friend WithEvents Panel115 As System.Windows.Forms.Panel
    Friend WithEvents Panel116 As System.Windows.Forms.Panel
    Friend WithEvents Panel118 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel119 As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel120 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_tit05 As System.Windows.Forms.Label
    Friend WithEvents Panel121 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_tit04 As System.Windows.Forms.Label
    Friend WithEvents Panel123 As System.Windows.Forms.Panel
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Panel124 As System.Windows.Forms.Panel
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Panel125 As System.Windows.Forms.Panel
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Panel126 As System.Windows.Forms.Panel
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Panel127 As System.Windows.Forms.Panel
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Panel128 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_tit03 As System.Windows.Forms.Label
    Friend WithEvents Panel129 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg000 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm503 As System.Windows.Forms.Panel
    Friend WithEvents Panel132 As System.Windows.Forms.Panel
    Friend WithEvents Panel136 As System.Windows.Forms.Panel
    Friend WithEvents Panel148 As System.Windows.Forms.Panel
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Panel149 As System.Windows.Forms.Panel
    Friend WithEvents Panel139 As System.Windows.Forms.Panel
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Panel138 As System.Windows.Forms.Panel
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm504 As System.Windows.Forms.Panel
    Friend WithEvents Panel111 As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Panel113 As System.Windows.Forms.Panel
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Panel117 As System.Windows.Forms.Panel
    Friend WithEvents Panel134 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwk001 As System.Windows.Forms.Label
    Friend WithEvents Panel140 As System.Windows.Forms.Panel
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Panel141 As System.Windows.Forms.Panel
    Friend WithEvents Label130 As System.Windows.Forms.Label

    '20200804 ← 追加START
    ''' <summary>コンボエディタ　</summary>
    Friend WithEvents Cmb_Edt01 As System.Windows.Forms.ComboBox
    ''' <summary>コンボエディタ　</summary>
    Friend WithEvents Cmb_Edt02 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm511 As Panel
    Friend WithEvents Pnl_gm510 As Panel
    Friend WithEvents Panel109 As Panel
    Friend WithEvents Cmb_Edt00 As ComboBox
    Friend WithEvents Panel114 As Panel
    Friend WithEvents Lbl_KJ500 As Label
    Friend WithEvents Lbl_Sji1 As Label
    Friend WithEvents Lbl_Ork1 As Label
    Friend WithEvents Lbl_Hni1 As Label
    Friend WithEvents Lbl_Ysc02 As Label
    Friend WithEvents Lbl_Ysc01 As Label
    Friend WithEvents Lbl_Ysc00 As Label
    Friend WithEvents Tni_siji As Label
    Friend WithEvents Lbl_Sji2 As Label
    Friend WithEvents Lbl_Ork2 As Label
    Friend WithEvents Lbl_Hni2 As Label
    Friend WithEvents Lbl_fsm5 As Label
    Friend WithEvents Lbl_fsm4 As Label
    Friend WithEvents Lbl_fsm2 As Label
    Friend WithEvents Lbl_fsm1 As Label
    Friend WithEvents Lbl_fsm9 As Label
    Friend WithEvents Lbl_fsm8 As Label
    '20200804 ← 追加END
End Class
