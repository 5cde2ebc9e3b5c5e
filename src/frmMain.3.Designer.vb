Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0003 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0052 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0002 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0051 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0000 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0006 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0005 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0054 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0004 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0053 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0010 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0003 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0009 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0002 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0008 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0001 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Pic_gm0000 As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_gm0007 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0008 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0007 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0014 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0013 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0011 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0010 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0012 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_gm0012 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0091 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0011 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0090 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0009 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0014 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0060 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0013 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0012 As System.Windows.Forms.GroupBox
End Class
