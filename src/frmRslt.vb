' Designer-generated half of a Windows Forms form class, holding the controls of one tab page plus
' arrays that group controls by role. The Friend WithEvents fields let handlers in the class
' attach through Handles clauses. The Private arrays are only declared here and none is allocated.
' Each stays Nothing until code of the class assigns it, and indexing one before that throws a
' NullReferenceException.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tab_P005 As System.Windows.Forms.TabPage
    Friend WithEvents Panel167 As System.Windows.Forms.Panel
    Friend WithEvents Panel168 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm603 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm602 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm601 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm600 As System.Windows.Forms.Button
    Friend WithEvents Cmb_Lst06 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel169 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Tgh0 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Tgh00 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tgh04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tgh03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tgh01 As System.Windows.Forms.Label
    Friend WithEvents Panel172 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ600 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tgh02 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring these binding sources WithEvents lets their events, such as CurrentChanged, be
    ''' handled by Handles clauses without AddHandler calls.
    ''' </summary>
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Pnl_Fsm2 and Pnl_Fsm3 each hold two plain labels and two Lbl_fsm labels, numbered 10–11 and
    ''' 12–13 in that order.
    ''' </summary>
    Friend WithEvents Pnl_Fsm2 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm10 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Fsm3 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm12 As System.Windows.Forms.Label

    '共通 ----------------------------------------------------------

    '表示制御 ------------------------------------------------------
    Private Pnl_Tob() As Panel                   '条件パネル
    Private Pnl_Chf() As Panel                   '地下壁　筋巻き
    Private Pnl_CWb() As Panel                   'CW壁・補強筋
    Private Pnl_Edt() As Panel                   'CW壁端部・長期スパイラル
    Private Lbl_Tit() As Label
    ''' <summary>
    ''' Two-dimensional, so each label is reached by two indices, and both bounds are fixed by
    ''' whatever ReDim or New allocates the array.
    ''' </summary>
    Private Lbl_ysc(,) As Label
    Private Cmb_Lst() As ComboBox
    Private Txt_Lst() As TextBox
    Private Lbl_gk0() As Label
    ''' <summary>
    ''' LineShape comes from the Visual Basic PowerPacks library; these shapes are not Windows Forms
    ''' controls themselves.
    ''' </summary>
    Private Lin_gk0() As PowerPacks.LineShape
    Private Lbl_gk1() As Label
    Private Lin_gk1() As PowerPacks.LineShape
    '断面 ----------------------------------------------------------
    Private Lbl_Cwk(,) As Label
    ''' <summary>
    ''' Lbl_Cwg and Lin_Cwg are both two-dimensional and share the Cwg suffix.
    ''' </summary>
    Private Lbl_Cwg(,) As Label
    Private Lin_Cwg(,) As PowerPacks.LineShape
    '配筋 ----------------------------------------------------------
    Private Lbl_Std(,) As Label                 'Label
    '計算結果
    Private Grid_TK() As AEC_GRID               '配筋計算表
    Private Cmb_TKK() As ComboBox               '鉄筋

End Class
