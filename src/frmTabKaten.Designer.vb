<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabKaten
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P030 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0313 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0320 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0319 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help030 = New System.Windows.Forms.Button()
        Me.Gpb_gm0312 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Cmb_gm0303 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0302 = New System.Windows.Forms.ComboBox()
        Me.Opt_gm0318 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0317 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0310 = New System.Windows.Forms.GroupBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Txt_gm0322 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Txt_gm0321 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Gpb_gm0307 = New System.Windows.Forms.GroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Txt_gm0320 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0319 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Txt_gm0318 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Txt_gm0317 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Gpb_gm0303 = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Txt_gm0315 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0314 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Txt_gm0313 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Txt_gm0312 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Gpb_gm0311 = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Txt_gm0323 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0316 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0315 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0309 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Cmb_gm0301 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0300 = New System.Windows.Forms.ComboBox()
        Me.Opt_gm0314 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0313 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0306 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Txt_gm0316 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0308 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0307 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0308 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0312 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0311 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0305 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0306 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0305 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0304 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0310 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0309 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0302 = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Txt_gm0311 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Txt_gm0310 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Gpb_gm0301 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Txt_gm0309 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Txt_gm0308 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0316 = New System.Windows.Forms.Label()
        Me.Lbl_gm0315 = New System.Windows.Forms.Label()
        Me.Lbl_gm0314 = New System.Windows.Forms.Label()
        Me.Lbl_gm0313 = New System.Windows.Forms.Label()
        Me.Lbl_gm0312 = New System.Windows.Forms.Label()
        Me.Lbl_gm0311 = New System.Windows.Forms.Label()
        Me.Lbl_gm0310 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Lbl_gm0306 = New System.Windows.Forms.Label()
        Me.Lbl_gm0305 = New System.Windows.Forms.Label()
        Me.Lbl_gm0304 = New System.Windows.Forms.Label()
        Me.Lbl_gm0303 = New System.Windows.Forms.Label()
        Me.Lbl_gm0302 = New System.Windows.Forms.Label()
        Me.Lbl_gm0301 = New System.Windows.Forms.Label()
        Me.Lbl_gm0300 = New System.Windows.Forms.Label()
        Me.Txt_gm0307 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0306 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0305 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0304 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0303 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0302 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0301 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0300 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0304 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0303 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0301 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0300 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0302 = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0300 = New System.Windows.Forms.PictureBox()
        Me.Tab_P031 = New System.Windows.Forms.TabPage()
        Me.Bt_Help031 = New System.Windows.Forms.Button()
        Me.Pic_gm0301 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P030.SuspendLayout()
        Me.Gpb_gm0313.SuspendLayout()
        Me.Gpb_gm0312.SuspendLayout()
        Me.Gpb_gm0310.SuspendLayout()
        Me.Gpb_gm0307.SuspendLayout()
        Me.Gpb_gm0303.SuspendLayout()
        Me.Gpb_gm0311.SuspendLayout()
        Me.Gpb_gm0309.SuspendLayout()
        Me.Gpb_gm0306.SuspendLayout()
        Me.Gpb_gm0308.SuspendLayout()
        Me.Gpb_gm0305.SuspendLayout()
        Me.Gpb_gm0304.SuspendLayout()
        Me.Gpb_gm0302.SuspendLayout()
        Me.Gpb_gm0301.SuspendLayout()
        Me.Gpb_gm0300.SuspendLayout()
        CType(Me.Pic_gm0300, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P031.SuspendLayout()
        CType(Me.Pic_gm0301, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P030)
        Me.Tab_C003.Controls.Add(Me.Tab_P031)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(58, 40)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 14
        '
        'Tab_P030
        '
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0313)
        Me.Tab_P030.Controls.Add(Me.Bt_Help030)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0312)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0310)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0307)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0303)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0311)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0309)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0306)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0308)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0305)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0304)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0302)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0301)
        Me.Tab_P030.Controls.Add(Me.Gpb_gm0300)
        Me.Tab_P030.Controls.Add(Me.Pic_gm0300)
        Me.Tab_P030.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P030.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Name = "Tab_P030"
        Me.Tab_P030.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P030.TabIndex = 0
        Me.Tab_P030.Text = "カーテン版"
        Me.Tab_P030.UseVisualStyleBackColor = True
        '
        'Gpb_gm0313
        '
        Me.Gpb_gm0313.Controls.Add(Me.Opt_gm0320)
        Me.Gpb_gm0313.Controls.Add(Me.Opt_gm0319)
        Me.Gpb_gm0313.Location = New System.Drawing.Point(612, 266)
        Me.Gpb_gm0313.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0313.Name = "Gpb_gm0313"
        Me.Gpb_gm0313.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0313.Size = New System.Drawing.Size(300, 71)
        Me.Gpb_gm0313.TabIndex = 4
        Me.Gpb_gm0313.TabStop = False
        Me.Gpb_gm0313.Text = "鉄筋本数の考え方"
        '
        'Opt_gm0320
        '
        Me.Opt_gm0320.AutoSize = True
        Me.Opt_gm0320.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0320.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0320.Name = "Opt_gm0320"
        Me.Opt_gm0320.Size = New System.Drawing.Size(136, 19)
        Me.Opt_gm0320.TabIndex = 3
        Me.Opt_gm0320.TabStop = True
        Me.Opt_gm0320.Text = "小数点桁切り捨て"
        Me.Opt_gm0320.UseVisualStyleBackColor = True
        '
        'Opt_gm0319
        '
        Me.Opt_gm0319.AutoSize = True
        Me.Opt_gm0319.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0319.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0319.Name = "Opt_gm0319"
        Me.Opt_gm0319.Size = New System.Drawing.Size(112, 19)
        Me.Opt_gm0319.TabIndex = 2
        Me.Opt_gm0319.TabStop = True
        Me.Opt_gm0319.Text = "小数点桁丸め"
        Me.Opt_gm0319.UseVisualStyleBackColor = True
        '
        'Bt_Help030
        '
        Me.Bt_Help030.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help030.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help030.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help030.Name = "Bt_Help030"
        Me.Bt_Help030.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help030.TabIndex = 22
        Me.Bt_Help030.Text = "ヘルプ"
        Me.Bt_Help030.UseVisualStyleBackColor = True
        '
        'Gpb_gm0312
        '
        Me.Gpb_gm0312.Controls.Add(Me.Label23)
        Me.Gpb_gm0312.Controls.Add(Me.Label24)
        Me.Gpb_gm0312.Controls.Add(Me.Cmb_gm0303)
        Me.Gpb_gm0312.Controls.Add(Me.Cmb_gm0302)
        Me.Gpb_gm0312.Controls.Add(Me.Opt_gm0318)
        Me.Gpb_gm0312.Controls.Add(Me.Opt_gm0317)
        Me.Gpb_gm0312.Location = New System.Drawing.Point(611, 189)
        Me.Gpb_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0312.Name = "Gpb_gm0312"
        Me.Gpb_gm0312.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0312.Size = New System.Drawing.Size(301, 72)
        Me.Gpb_gm0312.TabIndex = 5
        Me.Gpb_gm0312.TabStop = False
        Me.Gpb_gm0312.Text = "鉄筋径の設定"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(152, 44)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 15)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "陸側"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(152, 19)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 15)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "海側"
        '
        'Cmb_gm0303
        '
        Me.Cmb_gm0303.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0303.FormattingEnabled = True
        Me.Cmb_gm0303.Location = New System.Drawing.Point(198, 40)
        Me.Cmb_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0303.Name = "Cmb_gm0303"
        Me.Cmb_gm0303.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_gm0303.TabIndex = 4
        '
        'Cmb_gm0302
        '
        Me.Cmb_gm0302.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0302.FormattingEnabled = True
        Me.Cmb_gm0302.Location = New System.Drawing.Point(198, 15)
        Me.Cmb_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0302.Name = "Cmb_gm0302"
        Me.Cmb_gm0302.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_gm0302.TabIndex = 0
        '
        'Opt_gm0318
        '
        Me.Opt_gm0318.AutoSize = True
        Me.Opt_gm0318.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0318.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0318.Name = "Opt_gm0318"
        Me.Opt_gm0318.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0318.TabIndex = 3
        Me.Opt_gm0318.TabStop = True
        Me.Opt_gm0318.Text = "任意指定"
        Me.Opt_gm0318.UseVisualStyleBackColor = True
        '
        'Opt_gm0317
        '
        Me.Opt_gm0317.AutoSize = True
        Me.Opt_gm0317.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0317.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0317.Name = "Opt_gm0317"
        Me.Opt_gm0317.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0317.TabIndex = 2
        Me.Opt_gm0317.TabStop = True
        Me.Opt_gm0317.Text = "自動計算"
        Me.Opt_gm0317.UseVisualStyleBackColor = True
        '
        'Gpb_gm0310
        '
        Me.Gpb_gm0310.Controls.Add(Me.Label80)
        Me.Gpb_gm0310.Controls.Add(Me.Label81)
        Me.Gpb_gm0310.Controls.Add(Me.Txt_gm0322)
        Me.Gpb_gm0310.Controls.Add(Me.Label82)
        Me.Gpb_gm0310.Controls.Add(Me.Txt_gm0321)
        Me.Gpb_gm0310.Controls.Add(Me.Label83)
        Me.Gpb_gm0310.Location = New System.Drawing.Point(611, 422)
        Me.Gpb_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0310.Name = "Gpb_gm0310"
        Me.Gpb_gm0310.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0310.Size = New System.Drawing.Size(301, 72)
        Me.Gpb_gm0310.TabIndex = 12
        Me.Gpb_gm0310.TabStop = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(168, 44)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(28, 15)
        Me.Label80.TabIndex = 26
        Me.Label80.Text = "(m)"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(171, 19)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(25, 15)
        Me.Label81.TabIndex = 25
        Me.Label81.Text = "(%)"
        '
        'Txt_gm0322
        '
        Me.Txt_gm0322.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0322.Location = New System.Drawing.Point(208, 41)
        Me.Txt_gm0322.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0322.Name = "Txt_gm0322"
        Me.Txt_gm0322.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0322.TabIndex = 1
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(15, 42)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(67, 15)
        Me.Label82.TabIndex = 23
        Me.Label82.Text = "モルタル厚"
        '
        'Txt_gm0321
        '
        Me.Txt_gm0321.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0321.Location = New System.Drawing.Point(208, 15)
        Me.Txt_gm0321.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0321.Name = "Txt_gm0321"
        Me.Txt_gm0321.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0321.TabIndex = 0
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(15, 19)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(127, 15)
        Me.Label83.TabIndex = 21
        Me.Label83.Text = "コンクリートの膨張率"
        '
        'Gpb_gm0307
        '
        Me.Gpb_gm0307.Controls.Add(Me.Label74)
        Me.Gpb_gm0307.Controls.Add(Me.Label75)
        Me.Gpb_gm0307.Controls.Add(Me.Txt_gm0320)
        Me.Gpb_gm0307.Controls.Add(Me.Txt_gm0319)
        Me.Gpb_gm0307.Controls.Add(Me.Label76)
        Me.Gpb_gm0307.Controls.Add(Me.Label77)
        Me.Gpb_gm0307.Controls.Add(Me.Txt_gm0318)
        Me.Gpb_gm0307.Controls.Add(Me.Label78)
        Me.Gpb_gm0307.Controls.Add(Me.Txt_gm0317)
        Me.Gpb_gm0307.Controls.Add(Me.Label79)
        Me.Gpb_gm0307.Location = New System.Drawing.Point(17, 422)
        Me.Gpb_gm0307.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0307.Name = "Gpb_gm0307"
        Me.Gpb_gm0307.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0307.Size = New System.Drawing.Size(293, 92)
        Me.Gpb_gm0307.TabIndex = 10
        Me.Gpb_gm0307.TabStop = False
        Me.Gpb_gm0307.Text = "カーテン版諸元（鉛直方向）"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(230, 19)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(37, 15)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "海側"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(147, 19)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(37, 15)
        Me.Label75.TabIndex = 23
        Me.Label75.Text = "陸側"
        '
        'Txt_gm0320
        '
        Me.Txt_gm0320.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0320.Location = New System.Drawing.Point(206, 60)
        Me.Txt_gm0320.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0320.Name = "Txt_gm0320"
        Me.Txt_gm0320.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0320.TabIndex = 3
        '
        'Txt_gm0319
        '
        Me.Txt_gm0319.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0319.Location = New System.Drawing.Point(206, 36)
        Me.Txt_gm0319.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0319.Name = "Txt_gm0319"
        Me.Txt_gm0319.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0319.TabIndex = 2
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(80, 63)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(39, 15)
        Me.Label76.TabIndex = 20
        Me.Label76.Text = "(mm)"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(80, 40)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(39, 15)
        Me.Label77.TabIndex = 18
        Me.Label77.Text = "(mm)"
        '
        'Txt_gm0318
        '
        Me.Txt_gm0318.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0318.Location = New System.Drawing.Point(121, 60)
        Me.Txt_gm0318.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0318.Name = "Txt_gm0318"
        Me.Txt_gm0318.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0318.TabIndex = 1
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(10, 63)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(55, 15)
        Me.Label78.TabIndex = 16
        Me.Label78.Text = "かぶり厚"
        '
        'Txt_gm0317
        '
        Me.Txt_gm0317.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0317.Location = New System.Drawing.Point(121, 36)
        Me.Txt_gm0317.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0317.Name = "Txt_gm0317"
        Me.Txt_gm0317.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0317.TabIndex = 0
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(10, 39)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(69, 15)
        Me.Label79.TabIndex = 14
        Me.Label79.Text = "配筋ピッチ"
        '
        'Gpb_gm0303
        '
        Me.Gpb_gm0303.Controls.Add(Me.Label56)
        Me.Gpb_gm0303.Controls.Add(Me.Label54)
        Me.Gpb_gm0303.Controls.Add(Me.Txt_gm0315)
        Me.Gpb_gm0303.Controls.Add(Me.Txt_gm0314)
        Me.Gpb_gm0303.Controls.Add(Me.Label55)
        Me.Gpb_gm0303.Controls.Add(Me.Label57)
        Me.Gpb_gm0303.Controls.Add(Me.Txt_gm0313)
        Me.Gpb_gm0303.Controls.Add(Me.Label72)
        Me.Gpb_gm0303.Controls.Add(Me.Txt_gm0312)
        Me.Gpb_gm0303.Controls.Add(Me.Label73)
        Me.Gpb_gm0303.Location = New System.Drawing.Point(611, 98)
        Me.Gpb_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0303.Name = "Gpb_gm0303"
        Me.Gpb_gm0303.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0303.Size = New System.Drawing.Size(301, 88)
        Me.Gpb_gm0303.TabIndex = 4
        Me.Gpb_gm0303.TabStop = False
        Me.Gpb_gm0303.Text = "カーテン版諸元"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(236, 12)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(37, 15)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "陸側"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(152, 12)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(37, 15)
        Me.Label54.TabIndex = 23
        Me.Label54.Text = "海側"
        '
        'Txt_gm0315
        '
        Me.Txt_gm0315.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0315.Location = New System.Drawing.Point(212, 54)
        Me.Txt_gm0315.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0315.Name = "Txt_gm0315"
        Me.Txt_gm0315.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0315.TabIndex = 3
        '
        'Txt_gm0314
        '
        Me.Txt_gm0314.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0314.Location = New System.Drawing.Point(212, 30)
        Me.Txt_gm0314.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0314.Name = "Txt_gm0314"
        Me.Txt_gm0314.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0314.TabIndex = 2
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(81, 57)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(39, 15)
        Me.Label55.TabIndex = 20
        Me.Label55.Text = "(mm)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(81, 34)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(39, 15)
        Me.Label57.TabIndex = 18
        Me.Label57.Text = "(mm)"
        '
        'Txt_gm0313
        '
        Me.Txt_gm0313.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0313.Location = New System.Drawing.Point(127, 54)
        Me.Txt_gm0313.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0313.Name = "Txt_gm0313"
        Me.Txt_gm0313.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0313.TabIndex = 1
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(11, 57)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(55, 15)
        Me.Label72.TabIndex = 16
        Me.Label72.Text = "かぶり厚"
        '
        'Txt_gm0312
        '
        Me.Txt_gm0312.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0312.Location = New System.Drawing.Point(127, 30)
        Me.Txt_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0312.Name = "Txt_gm0312"
        Me.Txt_gm0312.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0312.TabIndex = 0
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(11, 32)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(69, 15)
        Me.Label73.TabIndex = 14
        Me.Label73.Text = "配筋ピッチ"
        '
        'Gpb_gm0311
        '
        Me.Gpb_gm0311.Controls.Add(Me.Label53)
        Me.Gpb_gm0311.Controls.Add(Me.Txt_gm0323)
        Me.Gpb_gm0311.Controls.Add(Me.Opt_gm0316)
        Me.Gpb_gm0311.Controls.Add(Me.Opt_gm0315)
        Me.Gpb_gm0311.Location = New System.Drawing.Point(611, 344)
        Me.Gpb_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0311.Name = "Gpb_gm0311"
        Me.Gpb_gm0311.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0311.Size = New System.Drawing.Size(301, 71)
        Me.Gpb_gm0311.TabIndex = 9
        Me.Gpb_gm0311.TabStop = False
        Me.Gpb_gm0311.Text = "カーテン版（鉛直方向）の張り出し長"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(165, 45)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(28, 15)
        Me.Label53.TabIndex = 23
        Me.Label53.Text = "(m)"
        '
        'Txt_gm0323
        '
        Me.Txt_gm0323.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0323.Location = New System.Drawing.Point(205, 41)
        Me.Txt_gm0323.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0323.Name = "Txt_gm0323"
        Me.Txt_gm0323.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0323.TabIndex = 4
        '
        'Opt_gm0316
        '
        Me.Opt_gm0316.AutoSize = True
        Me.Opt_gm0316.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0316.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0316.Name = "Opt_gm0316"
        Me.Opt_gm0316.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0316.TabIndex = 3
        Me.Opt_gm0316.TabStop = True
        Me.Opt_gm0316.Text = "直接入力"
        Me.Opt_gm0316.UseVisualStyleBackColor = True
        '
        'Opt_gm0315
        '
        Me.Opt_gm0315.AutoSize = True
        Me.Opt_gm0315.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0315.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0315.Name = "Opt_gm0315"
        Me.Opt_gm0315.Size = New System.Drawing.Size(154, 19)
        Me.Opt_gm0315.TabIndex = 2
        Me.Opt_gm0315.TabStop = True
        Me.Opt_gm0315.Text = "カーテン版高さ x 0.25"
        Me.Opt_gm0315.UseVisualStyleBackColor = True
        '
        'Gpb_gm0309
        '
        Me.Gpb_gm0309.Controls.Add(Me.Label84)
        Me.Gpb_gm0309.Controls.Add(Me.Label85)
        Me.Gpb_gm0309.Controls.Add(Me.Cmb_gm0301)
        Me.Gpb_gm0309.Controls.Add(Me.Cmb_gm0300)
        Me.Gpb_gm0309.Controls.Add(Me.Opt_gm0314)
        Me.Gpb_gm0309.Controls.Add(Me.Opt_gm0313)
        Me.Gpb_gm0309.Location = New System.Drawing.Point(319, 422)
        Me.Gpb_gm0309.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0309.Name = "Gpb_gm0309"
        Me.Gpb_gm0309.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0309.Size = New System.Drawing.Size(283, 72)
        Me.Gpb_gm0309.TabIndex = 11
        Me.Gpb_gm0309.TabStop = False
        Me.Gpb_gm0309.Text = "純かぶり"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(153, 45)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(37, 15)
        Me.Label84.TabIndex = 26
        Me.Label84.Text = "陸側"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(153, 20)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(37, 15)
        Me.Label85.TabIndex = 25
        Me.Label85.Text = "海側"
        '
        'Cmb_gm0301
        '
        Me.Cmb_gm0301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0301.FormattingEnabled = True
        Me.Cmb_gm0301.Location = New System.Drawing.Point(195, 41)
        Me.Cmb_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0301.Name = "Cmb_gm0301"
        Me.Cmb_gm0301.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_gm0301.TabIndex = 4
        '
        'Cmb_gm0300
        '
        Me.Cmb_gm0300.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0300.FormattingEnabled = True
        Me.Cmb_gm0300.Location = New System.Drawing.Point(195, 16)
        Me.Cmb_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0300.Name = "Cmb_gm0300"
        Me.Cmb_gm0300.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_gm0300.TabIndex = 0
        '
        'Opt_gm0314
        '
        Me.Opt_gm0314.AutoSize = True
        Me.Opt_gm0314.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0314.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0314.Name = "Opt_gm0314"
        Me.Opt_gm0314.Size = New System.Drawing.Size(129, 19)
        Me.Opt_gm0314.TabIndex = 3
        Me.Opt_gm0314.TabStop = True
        Me.Opt_gm0314.Text = "最小かぶりを使用"
        Me.Opt_gm0314.UseVisualStyleBackColor = True
        '
        'Opt_gm0313
        '
        Me.Opt_gm0313.AutoSize = True
        Me.Opt_gm0313.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0313.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0313.Name = "Opt_gm0313"
        Me.Opt_gm0313.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0313.TabIndex = 2
        Me.Opt_gm0313.TabStop = True
        Me.Opt_gm0313.Text = "直接入力"
        Me.Opt_gm0313.UseVisualStyleBackColor = True
        '
        'Gpb_gm0306
        '
        Me.Gpb_gm0306.Controls.Add(Me.Label52)
        Me.Gpb_gm0306.Controls.Add(Me.Txt_gm0316)
        Me.Gpb_gm0306.Controls.Add(Me.Opt_gm0308)
        Me.Gpb_gm0306.Controls.Add(Me.Opt_gm0307)
        Me.Gpb_gm0306.Location = New System.Drawing.Point(319, 266)
        Me.Gpb_gm0306.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0306.Name = "Gpb_gm0306"
        Me.Gpb_gm0306.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0306.Size = New System.Drawing.Size(283, 71)
        Me.Gpb_gm0306.TabIndex = 6
        Me.Gpb_gm0306.TabStop = False
        Me.Gpb_gm0306.Text = "カーテン版の張り出し長"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(150, 44)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(28, 15)
        Me.Label52.TabIndex = 21
        Me.Label52.Text = "(m)"
        '
        'Txt_gm0316
        '
        Me.Txt_gm0316.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0316.Location = New System.Drawing.Point(191, 40)
        Me.Txt_gm0316.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0316.Name = "Txt_gm0316"
        Me.Txt_gm0316.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0316.TabIndex = 4
        '
        'Opt_gm0308
        '
        Me.Opt_gm0308.AutoSize = True
        Me.Opt_gm0308.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0308.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0308.Name = "Opt_gm0308"
        Me.Opt_gm0308.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0308.TabIndex = 3
        Me.Opt_gm0308.TabStop = True
        Me.Opt_gm0308.Text = "直接入力"
        Me.Opt_gm0308.UseVisualStyleBackColor = True
        '
        'Opt_gm0307
        '
        Me.Opt_gm0307.AutoSize = True
        Me.Opt_gm0307.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0307.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0307.Name = "Opt_gm0307"
        Me.Opt_gm0307.Size = New System.Drawing.Size(136, 19)
        Me.Opt_gm0307.TabIndex = 2
        Me.Opt_gm0307.TabStop = True
        Me.Opt_gm0307.Text = "杭縦断間隔 x 0.5"
        Me.Opt_gm0307.UseVisualStyleBackColor = True
        '
        'Gpb_gm0308
        '
        Me.Gpb_gm0308.Controls.Add(Me.Opt_gm0312)
        Me.Gpb_gm0308.Controls.Add(Me.Opt_gm0311)
        Me.Gpb_gm0308.Location = New System.Drawing.Point(319, 344)
        Me.Gpb_gm0308.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0308.Name = "Gpb_gm0308"
        Me.Gpb_gm0308.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0308.Size = New System.Drawing.Size(283, 71)
        Me.Gpb_gm0308.TabIndex = 8
        Me.Gpb_gm0308.TabStop = False
        Me.Gpb_gm0308.Text = "かぶり厚の考え方"
        '
        'Opt_gm0312
        '
        Me.Opt_gm0312.AutoSize = True
        Me.Opt_gm0312.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0312.Name = "Opt_gm0312"
        Me.Opt_gm0312.Size = New System.Drawing.Size(88, 19)
        Me.Opt_gm0312.TabIndex = 3
        Me.Opt_gm0312.TabStop = True
        Me.Opt_gm0312.Text = "有効かぶり"
        Me.Opt_gm0312.UseVisualStyleBackColor = True
        '
        'Opt_gm0311
        '
        Me.Opt_gm0311.AutoSize = True
        Me.Opt_gm0311.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0311.Name = "Opt_gm0311"
        Me.Opt_gm0311.Size = New System.Drawing.Size(73, 19)
        Me.Opt_gm0311.TabIndex = 2
        Me.Opt_gm0311.TabStop = True
        Me.Opt_gm0311.Text = "純かぶり"
        Me.Opt_gm0311.UseVisualStyleBackColor = True
        '
        'Gpb_gm0305
        '
        Me.Gpb_gm0305.Controls.Add(Me.Opt_gm0306)
        Me.Gpb_gm0305.Controls.Add(Me.Opt_gm0305)
        Me.Gpb_gm0305.Location = New System.Drawing.Point(17, 266)
        Me.Gpb_gm0305.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0305.Name = "Gpb_gm0305"
        Me.Gpb_gm0305.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0305.Size = New System.Drawing.Size(293, 71)
        Me.Gpb_gm0305.TabIndex = 0
        Me.Gpb_gm0305.TabStop = False
        Me.Gpb_gm0305.Text = "カーテン版の検討"
        '
        'Opt_gm0306
        '
        Me.Opt_gm0306.AutoSize = True
        Me.Opt_gm0306.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0306.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0306.Name = "Opt_gm0306"
        Me.Opt_gm0306.Size = New System.Drawing.Size(200, 19)
        Me.Opt_gm0306.TabIndex = 3
        Me.Opt_gm0306.TabStop = True
        Me.Opt_gm0306.Text = "海側・陸側を個別に検討する"
        Me.Opt_gm0306.UseVisualStyleBackColor = True
        '
        'Opt_gm0305
        '
        Me.Opt_gm0305.AutoSize = True
        Me.Opt_gm0305.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0305.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0305.Name = "Opt_gm0305"
        Me.Opt_gm0305.Size = New System.Drawing.Size(226, 19)
        Me.Opt_gm0305.TabIndex = 2
        Me.Opt_gm0305.TabStop = True
        Me.Opt_gm0305.Text = "海側・陸側を同一視して検討する"
        Me.Opt_gm0305.UseVisualStyleBackColor = True
        '
        'Gpb_gm0304
        '
        Me.Gpb_gm0304.Controls.Add(Me.Opt_gm0310)
        Me.Gpb_gm0304.Controls.Add(Me.Opt_gm0309)
        Me.Gpb_gm0304.Location = New System.Drawing.Point(17, 345)
        Me.Gpb_gm0304.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0304.Name = "Gpb_gm0304"
        Me.Gpb_gm0304.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0304.Size = New System.Drawing.Size(293, 71)
        Me.Gpb_gm0304.TabIndex = 7
        Me.Gpb_gm0304.TabStop = False
        Me.Gpb_gm0304.Text = "吊り上げ時の検討"
        '
        'Opt_gm0310
        '
        Me.Opt_gm0310.AutoSize = True
        Me.Opt_gm0310.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0310.Name = "Opt_gm0310"
        Me.Opt_gm0310.Size = New System.Drawing.Size(79, 19)
        Me.Opt_gm0310.TabIndex = 3
        Me.Opt_gm0310.TabStop = True
        Me.Opt_gm0310.Text = "検討する"
        Me.Opt_gm0310.UseVisualStyleBackColor = True
        '
        'Opt_gm0309
        '
        Me.Opt_gm0309.AutoSize = True
        Me.Opt_gm0309.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0309.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0309.Name = "Opt_gm0309"
        Me.Opt_gm0309.Size = New System.Drawing.Size(91, 19)
        Me.Opt_gm0309.TabIndex = 2
        Me.Opt_gm0309.TabStop = True
        Me.Opt_gm0309.Text = "検討しない"
        Me.Opt_gm0309.UseVisualStyleBackColor = True
        '
        'Gpb_gm0302
        '
        Me.Gpb_gm0302.Controls.Add(Me.Label58)
        Me.Gpb_gm0302.Controls.Add(Me.Label59)
        Me.Gpb_gm0302.Controls.Add(Me.Label60)
        Me.Gpb_gm0302.Controls.Add(Me.Label61)
        Me.Gpb_gm0302.Controls.Add(Me.Txt_gm0311)
        Me.Gpb_gm0302.Controls.Add(Me.Label62)
        Me.Gpb_gm0302.Controls.Add(Me.Txt_gm0310)
        Me.Gpb_gm0302.Controls.Add(Me.Label63)
        Me.Gpb_gm0302.Location = New System.Drawing.Point(585, 504)
        Me.Gpb_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0302.Name = "Gpb_gm0302"
        Me.Gpb_gm0302.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0302.Size = New System.Drawing.Size(327, 74)
        Me.Gpb_gm0302.TabIndex = 3
        Me.Gpb_gm0302.TabStop = False
        Me.Gpb_gm0302.Text = "鉄筋"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(175, 40)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(8, 10)
        Me.Label58.TabIndex = 21
        Me.Label58.Text = "2"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(128, 45)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 15)
        Me.Label59.TabIndex = 20
        Me.Label59.Text = "(N/mm )"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(175, 15)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(8, 10)
        Me.Label60.TabIndex = 19
        Me.Label60.Text = "2"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(128, 20)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(62, 15)
        Me.Label61.TabIndex = 18
        Me.Label61.Text = "(N/mm )"
        '
        'Txt_gm0311
        '
        Me.Txt_gm0311.Location = New System.Drawing.Point(215, 42)
        Me.Txt_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0311.Name = "Txt_gm0311"
        Me.Txt_gm0311.Size = New System.Drawing.Size(92, 22)
        Me.Txt_gm0311.TabIndex = 1
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(15, 45)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(67, 15)
        Me.Label62.TabIndex = 16
        Me.Label62.Text = "引張強度"
        '
        'Txt_gm0310
        '
        Me.Txt_gm0310.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0310.Location = New System.Drawing.Point(215, 16)
        Me.Txt_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0310.Name = "Txt_gm0310"
        Me.Txt_gm0310.Size = New System.Drawing.Size(92, 22)
        Me.Txt_gm0310.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(15, 19)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(97, 15)
        Me.Label63.TabIndex = 14
        Me.Label63.Text = "引張降伏強度"
        '
        'Gpb_gm0301
        '
        Me.Gpb_gm0301.Controls.Add(Me.Label46)
        Me.Gpb_gm0301.Controls.Add(Me.Label47)
        Me.Gpb_gm0301.Controls.Add(Me.Label48)
        Me.Gpb_gm0301.Controls.Add(Me.Label49)
        Me.Gpb_gm0301.Controls.Add(Me.Txt_gm0309)
        Me.Gpb_gm0301.Controls.Add(Me.Label50)
        Me.Gpb_gm0301.Controls.Add(Me.Txt_gm0308)
        Me.Gpb_gm0301.Controls.Add(Me.Label51)
        Me.Gpb_gm0301.Location = New System.Drawing.Point(611, 19)
        Me.Gpb_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0301.Name = "Gpb_gm0301"
        Me.Gpb_gm0301.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0301.Size = New System.Drawing.Size(301, 74)
        Me.Gpb_gm0301.TabIndex = 2
        Me.Gpb_gm0301.TabStop = False
        Me.Gpb_gm0301.Text = "単位体積重量"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(158, 41)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(8, 11)
        Me.Label46.TabIndex = 21
        Me.Label46.Text = "3"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(117, 46)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 15)
        Me.Label47.TabIndex = 20
        Me.Label47.Text = "(kN/m )"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(158, 18)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(8, 11)
        Me.Label48.TabIndex = 19
        Me.Label48.Text = "3"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(117, 23)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(58, 15)
        Me.Label49.TabIndex = 18
        Me.Label49.Text = "(kN/m )"
        '
        'Txt_gm0309
        '
        Me.Txt_gm0309.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0309.Location = New System.Drawing.Point(184, 43)
        Me.Txt_gm0309.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0309.Name = "Txt_gm0309"
        Me.Txt_gm0309.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0309.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(15, 45)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 15)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "水中重量"
        '
        'Txt_gm0308
        '
        Me.Txt_gm0308.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0308.Location = New System.Drawing.Point(184, 19)
        Me.Txt_gm0308.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0308.Name = "Txt_gm0308"
        Me.Txt_gm0308.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0308.TabIndex = 0
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(15, 22)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(67, 15)
        Me.Label51.TabIndex = 14
        Me.Label51.Text = "空中重量"
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0316)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0315)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0314)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0313)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0312)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0311)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0310)
        Me.Gpb_gm0300.Controls.Add(Me.Label71)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0306)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0305)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0304)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0303)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0302)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Lbl_gm0300)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0307)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0306)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0305)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0304)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0303)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0302)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Txt_gm0300)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0304)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0303)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0300)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0302)
        Me.Gpb_gm0300.Location = New System.Drawing.Point(319, 19)
        Me.Gpb_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Name = "Gpb_gm0300"
        Me.Gpb_gm0300.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Size = New System.Drawing.Size(283, 242)
        Me.Gpb_gm0300.TabIndex = 1
        Me.Gpb_gm0300.TabStop = False
        Me.Gpb_gm0300.Text = "形状寸法 (m)"
        '
        'Lbl_gm0316
        '
        Me.Lbl_gm0316.AutoSize = True
        Me.Lbl_gm0316.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0316.Location = New System.Drawing.Point(126, 171)
        Me.Lbl_gm0316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0316.Name = "Lbl_gm0316"
        Me.Lbl_gm0316.Size = New System.Drawing.Size(45, 15)
        Me.Lbl_gm0316.TabIndex = 38
        Me.Lbl_gm0316.Text = "：比率"
        '
        'Lbl_gm0315
        '
        Me.Lbl_gm0315.AutoSize = True
        Me.Lbl_gm0315.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0315.Location = New System.Drawing.Point(126, 149)
        Me.Lbl_gm0315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0315.Name = "Lbl_gm0315"
        Me.Lbl_gm0315.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_gm0315.TabIndex = 37
        Me.Lbl_gm0315.Text = "：ﾊﾝﾁ"
        '
        'Lbl_gm0314
        '
        Me.Lbl_gm0314.AutoSize = True
        Me.Lbl_gm0314.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0314.Location = New System.Drawing.Point(126, 126)
        Me.Lbl_gm0314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0314.Name = "Lbl_gm0314"
        Me.Lbl_gm0314.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm0314.TabIndex = 36
        Me.Lbl_gm0314.Text = "：幅  3"
        '
        'Lbl_gm0313
        '
        Me.Lbl_gm0313.AutoSize = True
        Me.Lbl_gm0313.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0313.Location = New System.Drawing.Point(126, 102)
        Me.Lbl_gm0313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0313.Name = "Lbl_gm0313"
        Me.Lbl_gm0313.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm0313.TabIndex = 35
        Me.Lbl_gm0313.Text = "：幅  2"
        '
        'Lbl_gm0312
        '
        Me.Lbl_gm0312.AutoSize = True
        Me.Lbl_gm0312.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0312.Location = New System.Drawing.Point(126, 78)
        Me.Lbl_gm0312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0312.Name = "Lbl_gm0312"
        Me.Lbl_gm0312.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm0312.TabIndex = 34
        Me.Lbl_gm0312.Text = "：幅  1"
        '
        'Lbl_gm0311
        '
        Me.Lbl_gm0311.AutoSize = True
        Me.Lbl_gm0311.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0311.Location = New System.Drawing.Point(126, 54)
        Me.Lbl_gm0311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0311.Name = "Lbl_gm0311"
        Me.Lbl_gm0311.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm0311.TabIndex = 33
        Me.Lbl_gm0311.Text = "：高さ2"
        '
        'Lbl_gm0310
        '
        Me.Lbl_gm0310.AutoSize = True
        Me.Lbl_gm0310.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0310.Location = New System.Drawing.Point(126, 30)
        Me.Lbl_gm0310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0310.Name = "Lbl_gm0310"
        Me.Lbl_gm0310.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm0310.TabIndex = 32
        Me.Lbl_gm0310.Text = "：高さ1"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(20, 192)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(127, 30)
        Me.Label71.TabIndex = 31
        Me.Label71.Text = "カーテン版前面から杭中心までの距離"
        '
        'Lbl_gm0306
        '
        Me.Lbl_gm0306.AutoSize = True
        Me.Lbl_gm0306.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0306.Location = New System.Drawing.Point(113, 171)
        Me.Lbl_gm0306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0306.Name = "Lbl_gm0306"
        Me.Lbl_gm0306.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_gm0306.TabIndex = 30
        Me.Lbl_gm0306.Text = "g"
        '
        'Lbl_gm0305
        '
        Me.Lbl_gm0305.AutoSize = True
        Me.Lbl_gm0305.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0305.Location = New System.Drawing.Point(113, 149)
        Me.Lbl_gm0305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0305.Name = "Lbl_gm0305"
        Me.Lbl_gm0305.Size = New System.Drawing.Size(12, 15)
        Me.Lbl_gm0305.TabIndex = 29
        Me.Lbl_gm0305.Text = "f"
        '
        'Lbl_gm0304
        '
        Me.Lbl_gm0304.AutoSize = True
        Me.Lbl_gm0304.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0304.Location = New System.Drawing.Point(113, 126)
        Me.Lbl_gm0304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0304.Name = "Lbl_gm0304"
        Me.Lbl_gm0304.Size = New System.Drawing.Size(15, 15)
        Me.Lbl_gm0304.TabIndex = 28
        Me.Lbl_gm0304.Text = "e"
        '
        'Lbl_gm0303
        '
        Me.Lbl_gm0303.AutoSize = True
        Me.Lbl_gm0303.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0303.Location = New System.Drawing.Point(113, 102)
        Me.Lbl_gm0303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0303.Name = "Lbl_gm0303"
        Me.Lbl_gm0303.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_gm0303.TabIndex = 27
        Me.Lbl_gm0303.Text = "d"
        '
        'Lbl_gm0302
        '
        Me.Lbl_gm0302.AutoSize = True
        Me.Lbl_gm0302.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0302.Location = New System.Drawing.Point(113, 78)
        Me.Lbl_gm0302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0302.Name = "Lbl_gm0302"
        Me.Lbl_gm0302.Size = New System.Drawing.Size(15, 15)
        Me.Lbl_gm0302.TabIndex = 26
        Me.Lbl_gm0302.Text = "c"
        '
        'Lbl_gm0301
        '
        Me.Lbl_gm0301.AutoSize = True
        Me.Lbl_gm0301.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0301.Location = New System.Drawing.Point(113, 54)
        Me.Lbl_gm0301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0301.Name = "Lbl_gm0301"
        Me.Lbl_gm0301.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_gm0301.TabIndex = 25
        Me.Lbl_gm0301.Text = "b"
        '
        'Lbl_gm0300
        '
        Me.Lbl_gm0300.AutoSize = True
        Me.Lbl_gm0300.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0300.Location = New System.Drawing.Point(113, 30)
        Me.Lbl_gm0300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0300.Name = "Lbl_gm0300"
        Me.Lbl_gm0300.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_gm0300.TabIndex = 24
        Me.Lbl_gm0300.Text = "a"
        '
        'Txt_gm0307
        '
        Me.Txt_gm0307.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0307.Location = New System.Drawing.Point(191, 194)
        Me.Txt_gm0307.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0307.Name = "Txt_gm0307"
        Me.Txt_gm0307.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0307.TabIndex = 23
        '
        'Txt_gm0306
        '
        Me.Txt_gm0306.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0306.Location = New System.Drawing.Point(191, 170)
        Me.Txt_gm0306.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0306.Name = "Txt_gm0306"
        Me.Txt_gm0306.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0306.TabIndex = 22
        '
        'Txt_gm0305
        '
        Me.Txt_gm0305.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0305.Location = New System.Drawing.Point(191, 146)
        Me.Txt_gm0305.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0305.Name = "Txt_gm0305"
        Me.Txt_gm0305.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0305.TabIndex = 21
        '
        'Txt_gm0304
        '
        Me.Txt_gm0304.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0304.Location = New System.Drawing.Point(191, 122)
        Me.Txt_gm0304.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0304.Name = "Txt_gm0304"
        Me.Txt_gm0304.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0304.TabIndex = 20
        '
        'Txt_gm0303
        '
        Me.Txt_gm0303.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0303.Location = New System.Drawing.Point(191, 98)
        Me.Txt_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0303.Name = "Txt_gm0303"
        Me.Txt_gm0303.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0303.TabIndex = 19
        '
        'Txt_gm0302
        '
        Me.Txt_gm0302.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0302.Location = New System.Drawing.Point(191, 74)
        Me.Txt_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0302.Name = "Txt_gm0302"
        Me.Txt_gm0302.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0302.TabIndex = 18
        '
        'Txt_gm0301
        '
        Me.Txt_gm0301.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0301.Location = New System.Drawing.Point(191, 50)
        Me.Txt_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0301.Name = "Txt_gm0301"
        Me.Txt_gm0301.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0301.TabIndex = 17
        '
        'Txt_gm0300
        '
        Me.Txt_gm0300.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0300.Location = New System.Drawing.Point(191, 26)
        Me.Txt_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0300.Name = "Txt_gm0300"
        Me.Txt_gm0300.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0300.TabIndex = 16
        '
        'Opt_gm0304
        '
        Me.Opt_gm0304.AutoSize = True
        Me.Opt_gm0304.Location = New System.Drawing.Point(20, 114)
        Me.Opt_gm0304.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0304.Name = "Opt_gm0304"
        Me.Opt_gm0304.Size = New System.Drawing.Size(72, 19)
        Me.Opt_gm0304.TabIndex = 3
        Me.Opt_gm0304.TabStop = True
        Me.Opt_gm0304.Text = "Type-5"
        Me.Opt_gm0304.UseVisualStyleBackColor = True
        '
        'Opt_gm0303
        '
        Me.Opt_gm0303.AutoSize = True
        Me.Opt_gm0303.Location = New System.Drawing.Point(20, 90)
        Me.Opt_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0303.Name = "Opt_gm0303"
        Me.Opt_gm0303.Size = New System.Drawing.Size(72, 19)
        Me.Opt_gm0303.TabIndex = 2
        Me.Opt_gm0303.TabStop = True
        Me.Opt_gm0303.Text = "Type-4"
        Me.Opt_gm0303.UseVisualStyleBackColor = True
        '
        'Opt_gm0301
        '
        Me.Opt_gm0301.AutoSize = True
        Me.Opt_gm0301.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0301.Name = "Opt_gm0301"
        Me.Opt_gm0301.Size = New System.Drawing.Size(72, 19)
        Me.Opt_gm0301.TabIndex = 1
        Me.Opt_gm0301.TabStop = True
        Me.Opt_gm0301.Text = "Type-2"
        Me.Opt_gm0301.UseVisualStyleBackColor = True
        '
        'Opt_gm0300
        '
        Me.Opt_gm0300.AutoSize = True
        Me.Opt_gm0300.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0300.Name = "Opt_gm0300"
        Me.Opt_gm0300.Size = New System.Drawing.Size(72, 19)
        Me.Opt_gm0300.TabIndex = 0
        Me.Opt_gm0300.TabStop = True
        Me.Opt_gm0300.Text = "Type-1"
        Me.Opt_gm0300.UseVisualStyleBackColor = True
        '
        'Opt_gm0302
        '
        Me.Opt_gm0302.AutoSize = True
        Me.Opt_gm0302.Location = New System.Drawing.Point(20, 66)
        Me.Opt_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0302.Name = "Opt_gm0302"
        Me.Opt_gm0302.Size = New System.Drawing.Size(72, 19)
        Me.Opt_gm0302.TabIndex = 0
        Me.Opt_gm0302.TabStop = True
        Me.Opt_gm0302.Text = "Type-3"
        Me.Opt_gm0302.UseVisualStyleBackColor = True
        '
        'Pic_gm0300
        '
        Me.Pic_gm0300.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0300.Location = New System.Drawing.Point(45, 45)
        Me.Pic_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0300.Name = "Pic_gm0300"
        Me.Pic_gm0300.Size = New System.Drawing.Size(245, 169)
        Me.Pic_gm0300.TabIndex = 21
        Me.Pic_gm0300.TabStop = False
        '
        'Tab_P031
        '
        Me.Tab_P031.Controls.Add(Me.Bt_Help031)
        Me.Tab_P031.Controls.Add(Me.Pic_gm0301)
        Me.Tab_P031.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P031.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P031.Name = "Tab_P031"
        Me.Tab_P031.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P031.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P031.TabIndex = 1
        Me.Tab_P031.Text = "形状チェック"
        Me.Tab_P031.UseVisualStyleBackColor = True
        '
        'Bt_Help031
        '
        Me.Bt_Help031.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help031.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help031.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help031.Name = "Bt_Help031"
        Me.Bt_Help031.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help031.TabIndex = 23
        Me.Bt_Help031.Text = "ヘルプ"
        Me.Bt_Help031.UseVisualStyleBackColor = True
        '
        'Pic_gm0301
        '
        Me.Pic_gm0301.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0301.Location = New System.Drawing.Point(21, 28)
        Me.Pic_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0301.Name = "Pic_gm0301"
        Me.Pic_gm0301.Size = New System.Drawing.Size(885, 500)
        Me.Pic_gm0301.TabIndex = 22
        Me.Pic_gm0301.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 663)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1198, 22)
        Me.StatusStrip1.TabIndex = 24
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssl2
        '
        Me.tssl2.Name = "tssl2"
        Me.tssl2.Size = New System.Drawing.Size(1059, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTabKaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1198, 685)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabKaten"
        Me.Text = "カーテン版"
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P030.ResumeLayout(False)
        Me.Gpb_gm0313.ResumeLayout(False)
        Me.Gpb_gm0313.PerformLayout()
        Me.Gpb_gm0312.ResumeLayout(False)
        Me.Gpb_gm0312.PerformLayout()
        Me.Gpb_gm0310.ResumeLayout(False)
        Me.Gpb_gm0310.PerformLayout()
        Me.Gpb_gm0307.ResumeLayout(False)
        Me.Gpb_gm0307.PerformLayout()
        Me.Gpb_gm0303.ResumeLayout(False)
        Me.Gpb_gm0303.PerformLayout()
        Me.Gpb_gm0311.ResumeLayout(False)
        Me.Gpb_gm0311.PerformLayout()
        Me.Gpb_gm0309.ResumeLayout(False)
        Me.Gpb_gm0309.PerformLayout()
        Me.Gpb_gm0306.ResumeLayout(False)
        Me.Gpb_gm0306.PerformLayout()
        Me.Gpb_gm0308.ResumeLayout(False)
        Me.Gpb_gm0308.PerformLayout()
        Me.Gpb_gm0305.ResumeLayout(False)
        Me.Gpb_gm0305.PerformLayout()
        Me.Gpb_gm0304.ResumeLayout(False)
        Me.Gpb_gm0304.PerformLayout()
        Me.Gpb_gm0302.ResumeLayout(False)
        Me.Gpb_gm0302.PerformLayout()
        Me.Gpb_gm0301.ResumeLayout(False)
        Me.Gpb_gm0301.PerformLayout()
        Me.Gpb_gm0300.ResumeLayout(False)
        Me.Gpb_gm0300.PerformLayout()
        CType(Me.Pic_gm0300, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P031.ResumeLayout(False)
        CType(Me.Pic_gm0301, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C003 As Windows.Forms.TabControl
    Friend WithEvents Tab_P030 As Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0313 As Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0320 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0319 As Windows.Forms.RadioButton
    Friend WithEvents Bt_Help030 As Windows.Forms.Button
    Friend WithEvents Gpb_gm0312 As Windows.Forms.GroupBox
    Friend WithEvents Label23 As Windows.Forms.Label
    Friend WithEvents Label24 As Windows.Forms.Label
    Friend WithEvents Cmb_gm0303 As Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0302 As Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0318 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0317 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0310 As Windows.Forms.GroupBox
    Friend WithEvents Label80 As Windows.Forms.Label
    Friend WithEvents Label81 As Windows.Forms.Label
    Friend WithEvents Txt_gm0322 As Windows.Forms.TextBox
    Friend WithEvents Label82 As Windows.Forms.Label
    Friend WithEvents Txt_gm0321 As Windows.Forms.TextBox
    Friend WithEvents Label83 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0307 As Windows.Forms.GroupBox
    Friend WithEvents Label74 As Windows.Forms.Label
    Friend WithEvents Label75 As Windows.Forms.Label
    Friend WithEvents Txt_gm0320 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0319 As Windows.Forms.TextBox
    Friend WithEvents Label76 As Windows.Forms.Label
    Friend WithEvents Label77 As Windows.Forms.Label
    Friend WithEvents Txt_gm0318 As Windows.Forms.TextBox
    Friend WithEvents Label78 As Windows.Forms.Label
    Friend WithEvents Txt_gm0317 As Windows.Forms.TextBox
    Friend WithEvents Label79 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0303 As Windows.Forms.GroupBox
    Friend WithEvents Label56 As Windows.Forms.Label
    Friend WithEvents Label54 As Windows.Forms.Label
    Friend WithEvents Txt_gm0315 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0314 As Windows.Forms.TextBox
    Friend WithEvents Label55 As Windows.Forms.Label
    Friend WithEvents Label57 As Windows.Forms.Label
    Friend WithEvents Txt_gm0313 As Windows.Forms.TextBox
    Friend WithEvents Label72 As Windows.Forms.Label
    Friend WithEvents Txt_gm0312 As Windows.Forms.TextBox
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0311 As Windows.Forms.GroupBox
    Friend WithEvents Label53 As Windows.Forms.Label
    Friend WithEvents Txt_gm0323 As Windows.Forms.TextBox
    Friend WithEvents Opt_gm0316 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0315 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0309 As Windows.Forms.GroupBox
    Friend WithEvents Label84 As Windows.Forms.Label
    Friend WithEvents Label85 As Windows.Forms.Label
    Friend WithEvents Cmb_gm0301 As Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0300 As Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0314 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0313 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0306 As Windows.Forms.GroupBox
    Friend WithEvents Label52 As Windows.Forms.Label
    Friend WithEvents Txt_gm0316 As Windows.Forms.TextBox
    Friend WithEvents Opt_gm0308 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0307 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0308 As Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0312 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0311 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0305 As Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0306 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0305 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0304 As Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0310 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0309 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0302 As Windows.Forms.GroupBox
    Friend WithEvents Label58 As Windows.Forms.Label
    Friend WithEvents Label59 As Windows.Forms.Label
    Friend WithEvents Label60 As Windows.Forms.Label
    Friend WithEvents Label61 As Windows.Forms.Label
    Friend WithEvents Txt_gm0311 As Windows.Forms.TextBox
    Friend WithEvents Label62 As Windows.Forms.Label
    Friend WithEvents Txt_gm0310 As Windows.Forms.TextBox
    Friend WithEvents Label63 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0301 As Windows.Forms.GroupBox
    Friend WithEvents Label46 As Windows.Forms.Label
    Friend WithEvents Label47 As Windows.Forms.Label
    Friend WithEvents Label48 As Windows.Forms.Label
    Friend WithEvents Label49 As Windows.Forms.Label
    Friend WithEvents Txt_gm0309 As Windows.Forms.TextBox
    Friend WithEvents Label50 As Windows.Forms.Label
    Friend WithEvents Txt_gm0308 As Windows.Forms.TextBox
    Friend WithEvents Label51 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0300 As Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0316 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0315 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0314 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0313 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0312 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0311 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0310 As Windows.Forms.Label
    Friend WithEvents Label71 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0306 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0305 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0304 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0303 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0302 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0301 As Windows.Forms.Label
    Friend WithEvents Lbl_gm0300 As Windows.Forms.Label
    Friend WithEvents Txt_gm0307 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0306 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0305 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0304 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0303 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0302 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0301 As Windows.Forms.TextBox
    Friend WithEvents Txt_gm0300 As Windows.Forms.TextBox
    Friend WithEvents Opt_gm0304 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0303 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0301 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0300 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0302 As Windows.Forms.RadioButton
    Friend WithEvents Pic_gm0300 As Windows.Forms.PictureBox
    Friend WithEvents Tab_P031 As Windows.Forms.TabPage
    Friend WithEvents Bt_Help031 As Windows.Forms.Button
    Friend WithEvents Pic_gm0301 As Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As Windows.Forms.StatusStrip
    Friend WithEvents tssl1 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssl2 As Windows.Forms.ToolStripStatusLabel
End Class
