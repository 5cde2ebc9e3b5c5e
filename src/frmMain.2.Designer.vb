Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents Tool_Bt00 As ToolStripButton
    Friend WithEvents Tool_Bt01 As ToolStripButton
    Friend WithEvents Tool_Bt02 As ToolStripButton
    Friend WithEvents Tool_Bt03 As ToolStripButton
    Friend WithEvents Tool_Bt04 As ToolStripButton
    Friend WithEvents Tool_Bt05 As ToolStripButton
    Friend WithEvents Tool_Bt06 As ToolStripButton
    Friend WithEvents Tool_Bt08 As ToolStripButton
    Friend WithEvents Tool_Bt10 As ToolStripButton
    Friend WithEvents Tool_Bt07 As ToolStripButton
    Friend WithEvents Tab_C000 As TabControl
    Friend WithEvents Tab_P000 As TabPage
    Friend WithEvents Tab_P001 As TabPage
    Friend WithEvents MenuItem_Input007 As ToolStripMenuItem
    Friend WithEvents MenuItem_Input008 As ToolStripMenuItem
    Friend WithEvents Gpb_gm0000 As GroupBox
    Friend WithEvents Gpb_gm0003 As GroupBox
    Friend WithEvents Opt_gm0008 As RadioButton
    Friend WithEvents Opt_gm0007 As RadioButton
    Friend WithEvents Opt_gm0009 As RadioButton
    Friend WithEvents Gpb_gm0001 As GroupBox
    Friend WithEvents Opt_gm0001 As RadioButton
    Friend WithEvents Opt_gm0000 As RadioButton
    Friend WithEvents Txt_gm0000 As TextBox
    Friend WithEvents Gpb_gm0004 As GroupBox
    Friend WithEvents Opt_gm0003 As RadioButton
    Friend WithEvents Opt_gm0002 As RadioButton
    Friend WithEvents Opt_gm0004 As RadioButton
    Friend WithEvents Gpb_gm0005 As GroupBox
    Friend WithEvents Opt_gm0006 As RadioButton
    Friend WithEvents Opt_gm0005 As RadioButton
    Friend WithEvents Gpb_gm0002 As GroupBox
    Friend WithEvents Gpb_gm0006 As GroupBox
    Friend WithEvents Txt_gm0001 As TextBox
    Friend WithEvents Lbl_gm0050 As Label
End Class
