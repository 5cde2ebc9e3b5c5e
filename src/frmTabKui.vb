' Declares fields for a Windows Forms form that is split across partial class parts: individual
' controls held through WithEvents, private arrays of panels, text boxes, combo boxes, buttons and
' check boxes, and a public two-dimensional AEC_GRID array. None of the arrays are allocated here,
' so each stays Nothing until other code sizes it. Option Strict Off allows late binding and
' implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTabKui
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a new control to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents Gpb_gm0402 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0400 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm0400 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0032 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0002 As System.Windows.Forms.Button
    Friend WithEvents Tab_P041 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help041 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0404 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0441 As System.Windows.Forms.Panel
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents GridofFsk12 As AEC_GRID
    Friend WithEvents Pnl_gm0440 As System.Windows.Forms.Panel
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents GridofFsk11 As AEC_GRID
    Friend WithEvents Pnl_gm0439 As System.Windows.Forms.Panel
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents GridofFsk10 As AEC_GRID
    Friend WithEvents Pnl_gm0404 As System.Windows.Forms.Panel
    Friend WithEvents Label607 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0480 As System.Windows.Forms.TextBox
    Friend WithEvents Label609 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0482 As System.Windows.Forms.TextBox
    Friend WithEvents Label608 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0481 As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssl2 As System.Windows.Forms.ToolStripStatusLabel

    'パネル配列
    Private Pnl_gm04() As Panel
    ''' <summary>
    ''' These arrays are declared with no bounds, so indexing one before it is created with ReDim or
    ''' New throws NullReferenceException.
    ''' </summary>
    Private Pnl_gmB1() As Panel
    Private Pnl_gmB2() As Panel
    Private Pnl_gmKu() As Panel
    Private Pnl_gmHk() As Panel
    Private Pnl_Fsk1() As Panel
    Private Txt_gm040() As TextBox
    Private Cmb_gm040() As ComboBox
    Private Btn_gm040() As Button
    Private Chk_gm040() As CheckBox

    '表示グリッド配列
    Public GridofFsk(,) As AEC_GRID

End Class
