' Declares the state of the main Windows Forms window. It holds unsized arrays for groups of tab
' controls, toolbar buttons, menu items, picture boxes with their drawing surfaces, text boxes,
' combo boxes and radio buttons, along with counters and flags. It also declares WithEvents fields
' for the menu bar, toolbar, status bar, context menus and file dialogs. Each array stays Nothing
' until it is given a size with ReDim or assigned, and indexing it before that throws a
' NullReferenceException. WithEvents lets Handles clauses in this class bind event procedures to
' these controls, and assigning a new object to such a field moves those handlers to it.
Imports Microsoft.VisualBasic.FileIO
Imports AECLicense2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A class-level Dim is Private, unlike the Public arrays that follow, so code outside this
    ''' class cannot reach the tab controls, text boxes or combo boxes declared with Dim.
    ''' </summary>
    Dim Tab_gm() As TabControl                               '①メインインプットフォームのタブコントロールの宣言
    Public ToolBt() As ToolStripButton                       'ツールバーボタンの宣言
    Public ToolSt() As ToolStripMenuItem                     'ツールバナーメニューバーの宣言
    ''' <summary>
    ''' Once sized, every element of this value-type array starts as False. Its length is declared
    ''' separately from ToolBt and ToolSt, so matching lengths depend on how the arrays are sized.
    ''' </summary>
    Public ToolBL() As Boolean
    Public Pic_gm() As PictureBox                            '②メインインプットフォームのピクチヤーボックスの宣言
    ''' <summary>
    ''' Both this array and Pic_gm are sized and filled on their own. Any pairing of a drawing
    ''' surface with the picture box at the same index depends on the code that fills them.
    ''' </summary>
    Public Pic_bm() As Graphics                              '③メインインプットフォームのピクチヤーボックスへの描画場所の宣言
    Dim Txt_gm00() As TextBox
    Dim Cmb_gm00() As ComboBox
    Public Opt_gm00() As RadioButton
    ''' <summary>
    ''' Two-dimensional array. ReDim Preserve can only change its last dimension, so growing the
    ''' first dimension discards the existing text box references.
    ''' </summary>
    Dim Txt_gmKS(,) As TextBox
    Dim Txt_gm041() As TextBox

    ''' <summary>
    ''' As an Integer field it starts at 0, so no piles are counted until code sets this value.
    ''' </summary>
    Dim Kui_n As Integer                                      '杭データー数
    Dim Cw_sw As Integer
    Dim GridofCon As AEC_GRID
    Dim GridofTpn As AEC_GRID
    ''' <summary>
    ''' These flags are Integers, not Booleans, so they can hold more than two states. All of them
    ''' start at 0.
    ''' </summary>
    Dim Sel_flg As Integer                                         'Selectflag
    Dim Txt_chg As Integer                               'テキストのチエンジファラグ
    Dim Cbo_flg As Integer
    Dim W_Gk As Include.GK_nami_jk
    Dim W_Gs As Include.GK_nami_jkS

    Private components As System.ComponentModel.IContainer

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents F_ToolStripMenuItem00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RecentFile00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_CalRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RstDisp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_HelpV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RevRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_NewVer As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Being WithEvents, these dialogs can have their events, such as FileOk, handled by procedures
    ''' in this class through Handles clauses.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Tool_Bt11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuItem_Input011 As System.Windows.Forms.ToolStripMenuItem
End Class
