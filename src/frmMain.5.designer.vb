Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label344 As Label
    Friend WithEvents Gpb_gm0029 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label335 As Label
    Friend WithEvents Txt_gm0037 As TextBox
    Friend WithEvents Txt_gm0035 As TextBox
    Friend WithEvents Txt_gm0033 As TextBox
    Friend WithEvents Label336 As Label
    Friend WithEvents Txt_gm0036 As TextBox
    Friend WithEvents Label337 As Label
    Friend WithEvents Txt_gm0034 As TextBox
    Friend WithEvents Label338 As Label
    Friend WithEvents Txt_gm0032 As TextBox
    Friend WithEvents Label339 As Label
    Friend WithEvents Gpb_gm0030 As GroupBox
    Friend WithEvents Label328 As Label
    Friend WithEvents Txt_gm0031 As TextBox
    Friend WithEvents Txt_gm0029 As TextBox
    Friend WithEvents Txt_gm0027 As TextBox
    Friend WithEvents Label329 As Label
    Friend WithEvents Txt_gm0030 As TextBox
    Friend WithEvents Label330 As Label
    Friend WithEvents Txt_gm0028 As TextBox
    Friend WithEvents Label333 As Label
    Friend WithEvents Txt_gm0026 As TextBox
    Friend WithEvents Label334 As Label
    Friend WithEvents Gpb_gm0027 As GroupBox
    Friend WithEvents Label332 As Label
    Friend WithEvents Txt_gm0025 As TextBox
    Friend WithEvents Txt_gm0023 As TextBox
    Friend WithEvents Txt_gm0021 As TextBox
    Friend WithEvents Label331 As Label
    Friend WithEvents Txt_gm0024 As TextBox
    Friend WithEvents Label327 As Label
    Friend WithEvents Txt_gm0022 As TextBox
    Friend WithEvents Label326 As Label
    Friend WithEvents Txt_gm0020 As TextBox
    Friend WithEvents Label325 As Label
    Friend WithEvents Label340 As Label
    Friend WithEvents Txt_gm0043 As TextBox
    Friend WithEvents Txt_gm0042 As TextBox
    Friend WithEvents Txt_gm0041 As TextBox
    Friend WithEvents Label355 As Label
End Class
