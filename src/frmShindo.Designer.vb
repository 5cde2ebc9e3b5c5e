<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShindo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShindo))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.MenuItem_All = New System.Windows.Forms.ToolStripButton()
        Me.MenuItem_Big = New System.Windows.Forms.ToolStripButton()
        Me.MenuItem_Small = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tab_C006 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm01 = New System.Windows.Forms.Button()
        Me.Btn_gm00 = New System.Windows.Forms.Button()
        Me.Btn_gm02 = New System.Windows.Forms.Button()
        Me.Gpb_gm0001 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0000 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0001 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help120 = New System.Windows.Forms.Button()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Gpb_gm0002 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm11 = New System.Windows.Forms.Label()
        Me.Lbl_gm10 = New System.Windows.Forms.Label()
        Me.Lbl_gm09 = New System.Windows.Forms.Label()
        Me.Lbl_gm08 = New System.Windows.Forms.Label()
        Me.Txt_gm06 = New System.Windows.Forms.TextBox()
        Me.Txt_gm05 = New System.Windows.Forms.TextBox()
        Me.Txt_gm04 = New System.Windows.Forms.TextBox()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm07 = New System.Windows.Forms.Label()
        Me.Lbl_gm06 = New System.Windows.Forms.Label()
        Me.Lbl_gm05 = New System.Windows.Forms.Label()
        Me.Lbl_gm04 = New System.Windows.Forms.Label()
        Me.Lbl_gm03 = New System.Windows.Forms.Label()
        Me.Btn_gm04 = New System.Windows.Forms.Button()
        Me.Btn_gm03 = New System.Windows.Forms.Button()
        Me.Cmb_gm = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm0000 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm02 = New System.Windows.Forms.Label()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm01 = New System.Windows.Forms.Label()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Sb_V_gm = New System.Windows.Forms.VScrollBar()
        Me.Sb_H_gm = New System.Windows.Forms.HScrollBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.Tab_C006.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm0001.SuspendLayout()
        Me.Gpb_gm0002.SuspendLayout()
        Me.Gpb_gm0000.SuspendLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_All, Me.MenuItem_Big, Me.MenuItem_Small, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(944, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'MenuItem_All
        '
        Me.MenuItem_All.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MenuItem_All.Image = CType(resources.GetObject("MenuItem_All.Image"), System.Drawing.Image)
        Me.MenuItem_All.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem_All.Name = "MenuItem_All"
        Me.MenuItem_All.Size = New System.Drawing.Size(23, 22)
        Me.MenuItem_All.Text = "全体表示"
        '
        'MenuItem_Big
        '
        Me.MenuItem_Big.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MenuItem_Big.Image = CType(resources.GetObject("MenuItem_Big.Image"), System.Drawing.Image)
        Me.MenuItem_Big.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem_Big.Name = "MenuItem_Big"
        Me.MenuItem_Big.Size = New System.Drawing.Size(23, 22)
        Me.MenuItem_Big.Text = "拡大"
        '
        'MenuItem_Small
        '
        Me.MenuItem_Small.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MenuItem_Small.Image = CType(resources.GetObject("MenuItem_Small.Image"), System.Drawing.Image)
        Me.MenuItem_Small.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem_Small.Name = "MenuItem_Small"
        Me.MenuItem_Small.Size = New System.Drawing.Size(23, 22)
        Me.MenuItem_Small.Text = "縮小"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P000)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(155, 20)
        Me.Tab_C006.Location = New System.Drawing.Point(7, 32)
        Me.Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(924, 580)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 9
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.GroupBox1)
        Me.Tab_P000.Controls.Add(Me.Btn_gm02)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Bt_Help120)
        Me.Tab_P000.Controls.Add(Me.Bt_OK)
        Me.Tab_P000.Controls.Add(Me.Bt_Cancel)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Controls.Add(Me.Pic_gm)
        Me.Tab_P000.Controls.Add(Me.Sb_V_gm)
        Me.Tab_P000.Controls.Add(Me.Sb_H_gm)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(916, 552)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "設計震度の算定"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_gm01)
        Me.GroupBox1.Controls.Add(Me.Btn_gm00)
        Me.GroupBox1.Location = New System.Drawing.Point(580, 153)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(323, 106)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "加速度応答スペクトルの算定"
        '
        'Btn_gm01
        '
        Me.Btn_gm01.Location = New System.Drawing.Point(17, 58)
        Me.Btn_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm01.Name = "Btn_gm01"
        Me.Btn_gm01.Size = New System.Drawing.Size(289, 38)
        Me.Btn_gm01.TabIndex = 4
        Me.Btn_gm01.Text = "「FLIP」[24]          出力波形 読込"
        Me.Btn_gm01.UseVisualStyleBackColor = True
        '
        'Btn_gm00
        '
        Me.Btn_gm00.Location = New System.Drawing.Point(17, 20)
        Me.Btn_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm00.Name = "Btn_gm00"
        Me.Btn_gm00.Size = New System.Drawing.Size(289, 38)
        Me.Btn_gm00.TabIndex = 3
        Me.Btn_gm00.Text = "「照査用震度算出」出力波形 読込"
        Me.Btn_gm00.UseVisualStyleBackColor = True
        '
        'Btn_gm02
        '
        Me.Btn_gm02.Location = New System.Drawing.Point(597, 267)
        Me.Btn_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm02.Name = "Btn_gm02"
        Me.Btn_gm02.Size = New System.Drawing.Size(289, 38)
        Me.Btn_gm02.TabIndex = 4
        Me.Btn_gm02.Text = "固有周期の算定"
        Me.Btn_gm02.UseVisualStyleBackColor = True
        '
        'Gpb_gm0001
        '
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm0001.Location = New System.Drawing.Point(580, 101)
        Me.Gpb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Size = New System.Drawing.Size(323, 45)
        Me.Gpb_gm0001.TabIndex = 24
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "カーテン版重量"
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.AutoSize = True
        Me.Opt_gm0000.Location = New System.Drawing.Point(37, 19)
        Me.Opt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(91, 19)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "考慮しない"
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.AutoSize = True
        Me.Opt_gm0001.Location = New System.Drawing.Point(192, 19)
        Me.Opt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(79, 19)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "考慮する"
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Bt_Help120
        '
        Me.Bt_Help120.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help120.Location = New System.Drawing.Point(840, 2)
        Me.Bt_Help120.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help120.Name = "Bt_Help120"
        Me.Bt_Help120.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help120.TabIndex = 23
        Me.Bt_Help120.Text = "ヘルプ"
        Me.Bt_Help120.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(683, 510)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(100, 30)
        Me.Bt_OK.TabIndex = 21
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(787, 510)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.Bt_Cancel.TabIndex = 22
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Gpb_gm0002
        '
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm11)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm10)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm09)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm08)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm06)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm05)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm04)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm03)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm02)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm07)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm06)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm05)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm04)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm03)
        Me.Gpb_gm0002.Controls.Add(Me.Btn_gm04)
        Me.Gpb_gm0002.Controls.Add(Me.Btn_gm03)
        Me.Gpb_gm0002.Controls.Add(Me.Cmb_gm)
        Me.Gpb_gm0002.Location = New System.Drawing.Point(580, 304)
        Me.Gpb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Size = New System.Drawing.Size(323, 184)
        Me.Gpb_gm0002.TabIndex = 3
        Me.Gpb_gm0002.TabStop = False
        '
        'Lbl_gm11
        '
        Me.Lbl_gm11.AutoSize = True
        Me.Lbl_gm11.Location = New System.Drawing.Point(179, 130)
        Me.Lbl_gm11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm11.Name = "Lbl_gm11"
        Me.Lbl_gm11.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm11.TabIndex = 19
        Me.Lbl_gm11.Text = "(gal)"
        '
        'Lbl_gm10
        '
        Me.Lbl_gm10.AutoSize = True
        Me.Lbl_gm10.Location = New System.Drawing.Point(189, 106)
        Me.Lbl_gm10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm10.Name = "Lbl_gm10"
        Me.Lbl_gm10.Size = New System.Drawing.Size(24, 15)
        Me.Lbl_gm10.TabIndex = 18
        Me.Lbl_gm10.Text = "(s)"
        '
        'Lbl_gm09
        '
        Me.Lbl_gm09.AutoSize = True
        Me.Lbl_gm09.Location = New System.Drawing.Point(160, 82)
        Me.Lbl_gm09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09.Name = "Lbl_gm09"
        Me.Lbl_gm09.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_gm09.TabIndex = 17
        Me.Lbl_gm09.Text = "(kN/m)"
        '
        'Lbl_gm08
        '
        Me.Lbl_gm08.AutoSize = True
        Me.Lbl_gm08.Location = New System.Drawing.Point(179, 58)
        Me.Lbl_gm08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm08.Name = "Lbl_gm08"
        Me.Lbl_gm08.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm08.TabIndex = 16
        Me.Lbl_gm08.Text = "(kN)"
        '
        'Txt_gm06
        '
        Me.Txt_gm06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm06.Location = New System.Drawing.Point(223, 150)
        Me.Txt_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm06.Name = "Txt_gm06"
        Me.Txt_gm06.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm06.TabIndex = 15
        '
        'Txt_gm05
        '
        Me.Txt_gm05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm05.Location = New System.Drawing.Point(223, 126)
        Me.Txt_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm05.Name = "Txt_gm05"
        Me.Txt_gm05.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm05.TabIndex = 14
        '
        'Txt_gm04
        '
        Me.Txt_gm04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm04.Location = New System.Drawing.Point(223, 102)
        Me.Txt_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm04.Name = "Txt_gm04"
        Me.Txt_gm04.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm04.TabIndex = 13
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm03.Location = New System.Drawing.Point(223, 78)
        Me.Txt_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm03.TabIndex = 12
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm02.Location = New System.Drawing.Point(223, 54)
        Me.Txt_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm02.TabIndex = 11
        '
        'Lbl_gm07
        '
        Me.Lbl_gm07.AutoSize = True
        Me.Lbl_gm07.Location = New System.Drawing.Point(15, 153)
        Me.Lbl_gm07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm07.Name = "Lbl_gm07"
        Me.Lbl_gm07.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_gm07.TabIndex = 10
        Me.Lbl_gm07.Text = "震度の特性値"
        '
        'Lbl_gm06
        '
        Me.Lbl_gm06.AutoSize = True
        Me.Lbl_gm06.Location = New System.Drawing.Point(15, 130)
        Me.Lbl_gm06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm06.Name = "Lbl_gm06"
        Me.Lbl_gm06.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm06.TabIndex = 9
        Me.Lbl_gm06.Text = "応答加速度"
        '
        'Lbl_gm05
        '
        Me.Lbl_gm05.AutoSize = True
        Me.Lbl_gm05.Location = New System.Drawing.Point(15, 106)
        Me.Lbl_gm05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm05.Name = "Lbl_gm05"
        Me.Lbl_gm05.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm05.TabIndex = 8
        Me.Lbl_gm05.Text = "固有周期"
        '
        'Lbl_gm04
        '
        Me.Lbl_gm04.AutoSize = True
        Me.Lbl_gm04.Location = New System.Drawing.Point(15, 82)
        Me.Lbl_gm04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm04.Name = "Lbl_gm04"
        Me.Lbl_gm04.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_gm04.TabIndex = 7
        Me.Lbl_gm04.Text = "バネ定数"
        '
        'Lbl_gm03
        '
        Me.Lbl_gm03.AutoSize = True
        Me.Lbl_gm03.Location = New System.Drawing.Point(15, 58)
        Me.Lbl_gm03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm03.Name = "Lbl_gm03"
        Me.Lbl_gm03.Size = New System.Drawing.Size(109, 15)
        Me.Lbl_gm03.TabIndex = 6
        Me.Lbl_gm03.Text = "自重及び載荷重"
        '
        'Btn_gm04
        '
        Me.Btn_gm04.Location = New System.Drawing.Point(272, 20)
        Me.Btn_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm04.Name = "Btn_gm04"
        Me.Btn_gm04.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm04.TabIndex = 2
        Me.Btn_gm04.Text = ">"
        Me.Btn_gm04.UseVisualStyleBackColor = True
        '
        'Btn_gm03
        '
        Me.Btn_gm03.Location = New System.Drawing.Point(233, 20)
        Me.Btn_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm03.Name = "Btn_gm03"
        Me.Btn_gm03.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm03.TabIndex = 1
        Me.Btn_gm03.Text = "<"
        Me.Btn_gm03.UseVisualStyleBackColor = True
        '
        'Cmb_gm
        '
        Me.Cmb_gm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm.FormattingEnabled = True
        Me.Cmb_gm.Location = New System.Drawing.Point(12, 21)
        Me.Cmb_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm.Name = "Cmb_gm"
        Me.Cmb_gm.Size = New System.Drawing.Size(220, 23)
        Me.Cmb_gm.TabIndex = 0
        '
        'Gpb_gm0000
        '
        Me.Gpb_gm0000.Controls.Add(Me.Lbl_gm02)
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm01)
        Me.Gpb_gm0000.Controls.Add(Me.Lbl_gm01)
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm00)
        Me.Gpb_gm0000.Controls.Add(Me.Lbl_gm00)
        Me.Gpb_gm0000.Location = New System.Drawing.Point(580, 24)
        Me.Gpb_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Size = New System.Drawing.Size(323, 75)
        Me.Gpb_gm0000.TabIndex = 2
        Me.Gpb_gm0000.TabStop = False
        '
        'Lbl_gm02
        '
        Me.Lbl_gm02.AutoSize = True
        Me.Lbl_gm02.Location = New System.Drawing.Point(183, 45)
        Me.Lbl_gm02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm02.Name = "Lbl_gm02"
        Me.Lbl_gm02.Size = New System.Drawing.Size(24, 15)
        Me.Lbl_gm02.TabIndex = 19
        Me.Lbl_gm02.Text = "(s)"
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm01.Location = New System.Drawing.Point(220, 41)
        Me.Txt_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm01.TabIndex = 3
        '
        'Lbl_gm01
        '
        Me.Lbl_gm01.AutoSize = True
        Me.Lbl_gm01.Location = New System.Drawing.Point(35, 45)
        Me.Lbl_gm01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm01.Name = "Lbl_gm01"
        Me.Lbl_gm01.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm01.TabIndex = 2
        Me.Lbl_gm01.Text = "時間間隔"
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm00.Location = New System.Drawing.Point(220, 15)
        Me.Txt_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm00.TabIndex = 1
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.AutoSize = True
        Me.Lbl_gm00.Location = New System.Drawing.Point(35, 19)
        Me.Lbl_gm00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm00.TabIndex = 0
        Me.Lbl_gm00.Text = "減衰定数"
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(33, 25)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(513, 496)
        Me.Pic_gm.TabIndex = 13
        Me.Pic_gm.TabStop = False
        '
        'Sb_V_gm
        '
        Me.Sb_V_gm.Location = New System.Drawing.Point(33, 5)
        Me.Sb_V_gm.Minimum = -100
        Me.Sb_V_gm.Name = "Sb_V_gm"
        Me.Sb_V_gm.Size = New System.Drawing.Size(513, 536)
        Me.Sb_V_gm.TabIndex = 0
        '
        'Sb_H_gm
        '
        Me.Sb_H_gm.Location = New System.Drawing.Point(12, 24)
        Me.Sb_H_gm.Minimum = -100
        Me.Sb_H_gm.Name = "Sb_H_gm"
        Me.Sb_H_gm.Size = New System.Drawing.Size(557, 497)
        Me.Sb_H_gm.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmShindo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 614)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tab_C006)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmShindo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設計震度の算定"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Tab_C006.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Gpb_gm0001.ResumeLayout(False)
        Me.Gpb_gm0001.PerformLayout()
        Me.Gpb_gm0002.ResumeLayout(False)
        Me.Gpb_gm0002.PerformLayout()
        Me.Gpb_gm0000.ResumeLayout(False)
        Me.Gpb_gm0000.PerformLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuItem_All As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuItem_Big As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuItem_Small As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0002 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm02 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm00 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm04 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm03 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0000 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Sb_V_gm As System.Windows.Forms.VScrollBar
    Friend WithEvents Sb_H_gm As System.Windows.Forms.HScrollBar
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Txt_gm06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm02 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Bt_Help120 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0001 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0000 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0001 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm01 As System.Windows.Forms.Button
End Class
