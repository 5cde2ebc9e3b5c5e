' A Windows Forms dialog class with tab pages, option groups, check boxes, a text box, a picture
' box, a grid and a status strip, all held as WithEvents fields. The constructor builds these
' controls through InitializeComponent. Dispose releases the component container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTabCal
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and it
    ''' rebinds them whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents Gpb_gm0909 As GroupBox
    Friend WithEvents Opt_gm0913 As RadioButton
    Friend WithEvents Opt_gm0912 As RadioButton
    Friend WithEvents Gpb_gm0906 As GroupBox
    Friend WithEvents Gpb_gm0908 As GroupBox
    Friend WithEvents Opt_gm0911 As RadioButton
    Friend WithEvents Opt_gm0910 As RadioButton
    Friend WithEvents Gpb_gm0907 As GroupBox
    Friend WithEvents Opt_gm0909 As RadioButton
    Friend WithEvents Opt_gm0908 As RadioButton
    Friend WithEvents Tab_P073 As TabPage
    Friend WithEvents Gpb_gm0912 As GroupBox
    Friend WithEvents Label320 As Label
    Friend WithEvents Txt_gm0906 As TextBox
    Friend WithEvents Label319 As Label
    Friend WithEvents Opt_gm0915 As RadioButton
    Friend WithEvents Opt_gm0914 As RadioButton
    Friend WithEvents Bt_Help093 As Button
    Friend WithEvents Pic_gm0900 As PictureBox
    Friend WithEvents Gpb_gm0910 As GroupBox
    Friend WithEvents Chk_gm0903 As CheckBox
    Friend WithEvents Chk_gm0902 As CheckBox
    Friend WithEvents Chk_gm0901 As CheckBox
    Friend WithEvents Chk_gm0900 As CheckBox
    Friend WithEvents GridofKuiTob As AEC_GRID
    Friend WithEvents Tab_P074 As TabPage
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tssl1 As ToolStripStatusLabel
    Friend WithEvents Lbl_KuiTou_Masi As Label
    Friend WithEvents Chk_Masi_Mom As CheckBox
    Friend WithEvents Chk_Masi_Jiku As CheckBox

    ''' <summary>
    ''' These arrays are declared without a size, so they stay Nothing until assigned, and any
    ''' indexing before that throws NullReferenceException.
    ''' </summary>
    Private Opt_gm090() As RadioButton                  ' 計算ﾀﾌﾞ ｺﾝﾄﾛｰﾙ配列
    Private Chk_gm090() As CheckBox                     ' 計算ﾀﾌﾞ ﾁｪｯｸﾎﾞｯｸｽ配列
    Private Txt_gm090() As TextBox                      ' 計算ﾀﾌﾞ ﾃｷｽﾄﾎﾞｯｸｽ配列
    Private Opt_gm050() As RadioButton                  ' 計算ﾀﾌﾞ ｺﾝﾄﾛｰﾙ配列
    Private Opt_gm051() As RadioButton                  ' 計算ﾀﾌﾞ ｺﾝﾄﾛｰﾙ配列
    '===== 20170112
    Private Pic_gm090() As PictureBox                   ' ﾋﾟｸﾁｬｰﾎﾞｯｸｽ
    Private Pic_bm090() As System.Drawing.Graphics      ' ピクチャーファイル用

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
