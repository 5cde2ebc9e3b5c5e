Partial Class frmTabKui
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C004 = New System.Windows.Forms.TabControl()
        Me.Tab_P040 = New System.Windows.Forms.TabPage()
        Me.Bt_Help040 = New System.Windows.Forms.Button()
        Me.Gpb_gm0403 = New System.Windows.Forms.GroupBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Txt_gm0486 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0485 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0401 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0401 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0400 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0400 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0402 = New System.Windows.Forms.Panel()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Pnl_gm0403 = New System.Windows.Forms.Panel()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Pnl_gm0406 = New System.Windows.Forms.Panel()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Pnl_gm0405 = New System.Windows.Forms.Panel()
        Me.Pnl_KouYit00 = New System.Windows.Forms.Panel()
        Me.Pnl_KouYit01 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0420 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0432 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0431 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0430 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0429 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0435 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0434 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0433 = New System.Windows.Forms.ComboBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0439 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0438 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0440 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0441 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0410 = New System.Windows.Forms.Panel()
        Me.Txt_gm0404 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Txt_gm0403 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm0400 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0402 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0401 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0416 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0420 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0423 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0419 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0417 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0418 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0421 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0422 = New System.Windows.Forms.ComboBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0424 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0423 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0425 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0426 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0414 = New System.Windows.Forms.Panel()
        Me.Txt_gm0419 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Txt_gm0418 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm0412 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0417 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0416 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0418 = New System.Windows.Forms.Panel()
        Me.Txt_gm0434 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Txt_gm0433 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm0424 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0432 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0431 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0421 = New System.Windows.Forms.Panel()
        Me.Chk_gm0402 = New System.Windows.Forms.CheckBox()
        Me.Txt_gm0444 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm0441 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0445 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0442 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0443 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0422 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0423 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0424 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0411 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0403 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0400 = New System.Windows.Forms.Button()
        Me.Cmb_gm0401 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0402 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0436 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0404 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0406 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0407 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0405 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0417 = New System.Windows.Forms.Panel()
        Me.Chk_gm0401 = New System.Windows.Forms.CheckBox()
        Me.Txt_gm0429 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm0440 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0430 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0427 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0428 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0419 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0426 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0402 = New System.Windows.Forms.Button()
        Me.Cmb_gm0425 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0427 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0438 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0428 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0436 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0435 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0437 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0413 = New System.Windows.Forms.Panel()
        Me.Txt_gm0414 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm0439 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0415 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0412 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0413 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0400 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0415 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0414 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0401 = New System.Windows.Forms.Button()
        Me.Cmb_gm0413 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0415 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0437 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0416 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0421 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0422 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0420 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0412 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0406 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0411 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0405 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0410 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0407 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0408 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0409 = New System.Windows.Forms.ComboBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0409 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0408 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0410 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0411 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0400 = New System.Windows.Forms.Panel()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Pnl_gm0401 = New System.Windows.Forms.Panel()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Gpb_gm0402 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0400 = New System.Windows.Forms.TextBox()
        Me.Pic_gm0400 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0032 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0002 = New System.Windows.Forms.Button()
        Me.Tab_P041 = New System.Windows.Forms.TabPage()
        Me.Bt_Help041 = New System.Windows.Forms.Button()
        Me.Gpb_gm0404 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0441 = New System.Windows.Forms.Panel()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.GridofFsk12 = New VELNONIA.AEC_GRID()
        Me.Pnl_gm0440 = New System.Windows.Forms.Panel()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.GridofFsk11 = New VELNONIA.AEC_GRID()
        Me.Pnl_gm0439 = New System.Windows.Forms.Panel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.GridofFsk10 = New VELNONIA.AEC_GRID()
        Me.Pnl_gm0404 = New System.Windows.Forms.Panel()
        Me.Label607 = New System.Windows.Forms.Label()
        Me.Txt_gm0480 = New System.Windows.Forms.TextBox()
        Me.Label609 = New System.Windows.Forms.Label()
        Me.Txt_gm0482 = New System.Windows.Forms.TextBox()
        Me.Label608 = New System.Windows.Forms.Label()
        Me.Txt_gm0481 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C004.SuspendLayout()
        Me.Tab_P040.SuspendLayout()
        Me.Gpb_gm0403.SuspendLayout()
        Me.Gpb_gm0401.SuspendLayout()
        Me.Gpb_gm0400.SuspendLayout()
        Me.Pnl_gm0402.SuspendLayout()
        Me.Pnl_gm0403.SuspendLayout()
        Me.Pnl_gm0406.SuspendLayout()
        Me.Pnl_gm0405.SuspendLayout()
        Me.Pnl_gm0420.SuspendLayout()
        Me.Pnl_gm0410.SuspendLayout()
        Me.Pnl_gm0416.SuspendLayout()
        Me.Pnl_gm0414.SuspendLayout()
        Me.Pnl_gm0418.SuspendLayout()
        Me.Pnl_gm0421.SuspendLayout()
        Me.Pnl_gm0411.SuspendLayout()
        Me.Pnl_gm0417.SuspendLayout()
        Me.Pnl_gm0419.SuspendLayout()
        Me.Pnl_gm0413.SuspendLayout()
        Me.Pnl_gm0415.SuspendLayout()
        Me.Pnl_gm0412.SuspendLayout()
        Me.Pnl_gm0400.SuspendLayout()
        Me.Pnl_gm0401.SuspendLayout()
        Me.Gpb_gm0402.SuspendLayout()
        CType(Me.Pic_gm0400, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0032.SuspendLayout()
        Me.Tab_P041.SuspendLayout()
        Me.Gpb_gm0404.SuspendLayout()
        Me.Pnl_gm0441.SuspendLayout()
        CType(Me.GridofFsk12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0440.SuspendLayout()
        CType(Me.GridofFsk11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0439.SuspendLayout()
        CType(Me.GridofFsk10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0404.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.Tab_P040)
        Me.Tab_C004.Controls.Add(Me.Tab_P041)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(62, 47)
        Me.Tab_C004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 15
        '
        'Tab_P040
        '
        Me.Tab_P040.Controls.Add(Me.Bt_Help040)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0403)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0401)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0400)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0402)
        Me.Tab_P040.Controls.Add(Me.Pic_gm0400)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0032)
        Me.Tab_P040.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P040.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Name = "Tab_P040"
        Me.Tab_P040.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P040.TabIndex = 0
        Me.Tab_P040.Text = "杭寸法"
        Me.Tab_P040.UseVisualStyleBackColor = True
        '
        'Bt_Help040
        '
        Me.Bt_Help040.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help040.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help040.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help040.Name = "Bt_Help040"
        Me.Bt_Help040.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help040.TabIndex = 20
        Me.Bt_Help040.Text = "ヘルプ"
        Me.Bt_Help040.UseVisualStyleBackColor = True
        '
        'Gpb_gm0403
        '
        Me.Gpb_gm0403.Controls.Add(Me.Label228)
        Me.Gpb_gm0403.Controls.Add(Me.Label227)
        Me.Gpb_gm0403.Controls.Add(Me.Txt_gm0486)
        Me.Gpb_gm0403.Controls.Add(Me.Txt_gm0485)
        Me.Gpb_gm0403.Location = New System.Drawing.Point(23, 455)
        Me.Gpb_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0403.Name = "Gpb_gm0403"
        Me.Gpb_gm0403.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0403.Size = New System.Drawing.Size(322, 73)
        Me.Gpb_gm0403.TabIndex = 2
        Me.Gpb_gm0403.TabStop = False
        Me.Gpb_gm0403.Text = "杭縦断方向間隔における杭本数"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(25, 48)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(45, 15)
        Me.Label228.TabIndex = 27
        Me.Label228.Text = "3列目"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(25, 25)
        Me.Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(45, 15)
        Me.Label227.TabIndex = 26
        Me.Label227.Text = "2列目"
        '
        'Txt_gm0486
        '
        Me.Txt_gm0486.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0486.Location = New System.Drawing.Point(196, 44)
        Me.Txt_gm0486.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0486.Name = "Txt_gm0486"
        Me.Txt_gm0486.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0486.TabIndex = 21
        '
        'Txt_gm0485
        '
        Me.Txt_gm0485.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0485.Location = New System.Drawing.Point(196, 20)
        Me.Txt_gm0485.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0485.Name = "Txt_gm0485"
        Me.Txt_gm0485.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0485.TabIndex = 20
        '
        'Gpb_gm0401
        '
        Me.Gpb_gm0401.Controls.Add(Me.Opt_gm0401)
        Me.Gpb_gm0401.Controls.Add(Me.Opt_gm0400)
        Me.Gpb_gm0401.Location = New System.Drawing.Point(191, 375)
        Me.Gpb_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0401.Name = "Gpb_gm0401"
        Me.Gpb_gm0401.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0401.Size = New System.Drawing.Size(152, 71)
        Me.Gpb_gm0401.TabIndex = 1
        Me.Gpb_gm0401.TabStop = False
        Me.Gpb_gm0401.Text = "杭頭部水平カット"
        '
        'Opt_gm0401
        '
        Me.Opt_gm0401.AutoSize = True
        Me.Opt_gm0401.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0401.Name = "Opt_gm0401"
        Me.Opt_gm0401.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0401.TabIndex = 3
        Me.Opt_gm0401.TabStop = True
        Me.Opt_gm0401.Text = "カットする"
        Me.Opt_gm0401.UseVisualStyleBackColor = True
        '
        'Opt_gm0400
        '
        Me.Opt_gm0400.AutoSize = True
        Me.Opt_gm0400.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0400.Name = "Opt_gm0400"
        Me.Opt_gm0400.Size = New System.Drawing.Size(92, 19)
        Me.Opt_gm0400.TabIndex = 2
        Me.Opt_gm0400.TabStop = True
        Me.Opt_gm0400.Text = "カットしない"
        Me.Opt_gm0400.UseVisualStyleBackColor = True
        '
        'Gpb_gm0400
        '
        Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0402)
        Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0403)
        Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0406)
        Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0405)
        Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0400)
        Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0401)
        Me.Gpb_gm0400.Location = New System.Drawing.Point(349, 22)
        Me.Gpb_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0400.Name = "Gpb_gm0400"
        Me.Gpb_gm0400.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0400.Size = New System.Drawing.Size(572, 506)
        Me.Gpb_gm0400.TabIndex = 3
        Me.Gpb_gm0400.TabStop = False
        Me.Gpb_gm0400.Text = "形状寸法"
        '
        'Pnl_gm0402
        '
        Me.Pnl_gm0402.Controls.Add(Me.Label117)
        Me.Pnl_gm0402.Controls.Add(Me.Label116)
        Me.Pnl_gm0402.Controls.Add(Me.Label115)
        Me.Pnl_gm0402.Controls.Add(Me.Label113)
        Me.Pnl_gm0402.Controls.Add(Me.Label114)
        Me.Pnl_gm0402.Controls.Add(Me.Label111)
        Me.Pnl_gm0402.Controls.Add(Me.Label112)
        Me.Pnl_gm0402.Controls.Add(Me.Label109)
        Me.Pnl_gm0402.Controls.Add(Me.Label110)
        Me.Pnl_gm0402.Controls.Add(Me.Label107)
        Me.Pnl_gm0402.Controls.Add(Me.Label108)
        Me.Pnl_gm0402.Location = New System.Drawing.Point(8, 165)
        Me.Pnl_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0402.Name = "Pnl_gm0402"
        Me.Pnl_gm0402.Size = New System.Drawing.Size(240, 183)
        Me.Pnl_gm0402.TabIndex = 2
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(8, 162)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(37, 15)
        Me.Label117.TabIndex = 26
        Me.Label117.Text = "系列"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(8, 136)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(67, 15)
        Me.Label116.TabIndex = 25
        Me.Label116.Text = "設置方向"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(6, 109)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(77, 15)
        Me.Label115.TabIndex = 24
        Me.Label115.Text = "杭の種類 2"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(190, 83)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(39, 15)
        Me.Label113.TabIndex = 23
        Me.Label113.Text = "(mm)"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(8, 83)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(65, 15)
        Me.Label114.TabIndex = 22
        Me.Label114.Text = "フランジ幅"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(190, 57)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(39, 15)
        Me.Label111.TabIndex = 21
        Me.Label111.Text = "(mm)"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(8, 57)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(53, 15)
        Me.Label112.TabIndex = 20
        Me.Label112.Text = "ウェブ幅"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(190, 32)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(39, 15)
        Me.Label109.TabIndex = 19
        Me.Label109.Text = "(mm)"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(8, 32)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(22, 15)
        Me.Label110.TabIndex = 18
        Me.Label110.Text = "幅"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(190, 6)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(39, 15)
        Me.Label107.TabIndex = 16
        Me.Label107.Text = "(mm)"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(8, 6)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(32, 15)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "高さ"
        '
        'Pnl_gm0403
        '
        Me.Pnl_gm0403.Controls.Add(Me.Label345)
        Me.Pnl_gm0403.Controls.Add(Me.Label184)
        Me.Pnl_gm0403.Controls.Add(Me.Label185)
        Me.Pnl_gm0403.Controls.Add(Me.Label182)
        Me.Pnl_gm0403.Controls.Add(Me.Label183)
        Me.Pnl_gm0403.Controls.Add(Me.Label181)
        Me.Pnl_gm0403.Controls.Add(Me.Label99)
        Me.Pnl_gm0403.Controls.Add(Me.Label103)
        Me.Pnl_gm0403.Controls.Add(Me.Label102)
        Me.Pnl_gm0403.Location = New System.Drawing.Point(8, 322)
        Me.Pnl_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0403.Name = "Pnl_gm0403"
        Me.Pnl_gm0403.Size = New System.Drawing.Size(240, 152)
        Me.Pnl_gm0403.TabIndex = 3
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(5, 28)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(109, 15)
        Me.Label345.TabIndex = 25
        Me.Label345.Text = "継手の強度等級"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(208, 101)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(25, 15)
        Me.Label184.TabIndex = 24
        Me.Label184.Text = "(%)"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(5, 100)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(125, 15)
        Me.Label185.TabIndex = 23
        Me.Label185.Text = "鋼材諸元低減率 2"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(208, 77)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(25, 15)
        Me.Label182.TabIndex = 22
        Me.Label182.Text = "(%)"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(5, 76)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(125, 15)
        Me.Label183.TabIndex = 21
        Me.Label183.Text = "鋼材諸元低減率 1"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(208, 53)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(25, 15)
        Me.Label181.TabIndex = 20
        Me.Label181.Text = "(%)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(5, 4)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(62, 15)
        Me.Label99.TabIndex = 7
        Me.Label99.Text = "上杭長さ"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(204, 4)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(28, 15)
        Me.Label103.TabIndex = 13
        Me.Label103.Text = "(m)"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(5, 52)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(157, 15)
        Me.Label102.TabIndex = 10
        Me.Label102.Text = "継手位置応力度低減率"
        '
        'Pnl_gm0406
        '
        Me.Pnl_gm0406.Controls.Add(Me.Label346)
        Me.Pnl_gm0406.Controls.Add(Me.Label347)
        Me.Pnl_gm0406.Controls.Add(Me.Label348)
        Me.Pnl_gm0406.Controls.Add(Me.Label349)
        Me.Pnl_gm0406.Controls.Add(Me.Label350)
        Me.Pnl_gm0406.Controls.Add(Me.Label351)
        Me.Pnl_gm0406.Controls.Add(Me.Label352)
        Me.Pnl_gm0406.Controls.Add(Me.Label353)
        Me.Pnl_gm0406.Location = New System.Drawing.Point(8, 322)
        Me.Pnl_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0406.Name = "Pnl_gm0406"
        Me.Pnl_gm0406.Size = New System.Drawing.Size(240, 152)
        Me.Pnl_gm0406.TabIndex = 12
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(208, 78)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(25, 15)
        Me.Label346.TabIndex = 24
        Me.Label346.Text = "(%)"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(5, 77)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(125, 15)
        Me.Label347.TabIndex = 23
        Me.Label347.Text = "鋼材諸元低減率 2"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(208, 54)
        Me.Label348.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(25, 15)
        Me.Label348.TabIndex = 22
        Me.Label348.Text = "(%)"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(5, 53)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(125, 15)
        Me.Label349.TabIndex = 21
        Me.Label349.Text = "鋼材諸元低減率 1"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(208, 30)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(25, 15)
        Me.Label350.TabIndex = 20
        Me.Label350.Text = "(%)"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(5, 5)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(62, 15)
        Me.Label351.TabIndex = 7
        Me.Label351.Text = "上杭長さ"
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(205, 5)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(28, 15)
        Me.Label352.TabIndex = 13
        Me.Label352.Text = "(m)"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(5, 29)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(157, 15)
        Me.Label353.TabIndex = 10
        Me.Label353.Text = "継手位置応力度低減率"
        '
        'Pnl_gm0405
        '
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_KouYit00)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_KouYit01)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0420)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0410)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0416)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0414)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0418)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0421)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0422)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0423)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0424)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0411)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0417)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0419)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0413)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0415)
        Me.Pnl_gm0405.Controls.Add(Me.Pnl_gm0412)
        Me.Pnl_gm0405.Location = New System.Drawing.Point(247, 13)
        Me.Pnl_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0405.Name = "Pnl_gm0405"
        Me.Pnl_gm0405.Size = New System.Drawing.Size(315, 467)
        Me.Pnl_gm0405.TabIndex = 4
        '
        'Pnl_KouYit00
        '
        Me.Pnl_KouYit00.Location = New System.Drawing.Point(353, 118)
        Me.Pnl_KouYit00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_KouYit00.Name = "Pnl_KouYit00"
        Me.Pnl_KouYit00.Size = New System.Drawing.Size(31, 49)
        Me.Pnl_KouYit00.TabIndex = 22
        '
        'Pnl_KouYit01
        '
        Me.Pnl_KouYit01.Location = New System.Drawing.Point(353, 172)
        Me.Pnl_KouYit01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_KouYit01.Name = "Pnl_KouYit01"
        Me.Pnl_KouYit01.Size = New System.Drawing.Size(31, 48)
        Me.Pnl_KouYit01.TabIndex = 21
        '
        'Pnl_gm0420
        '
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0432)
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0431)
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0430)
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0429)
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0435)
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0434)
        Me.Pnl_gm0420.Controls.Add(Me.Cmb_gm0433)
        Me.Pnl_gm0420.Controls.Add(Me.TextBox123)
        Me.Pnl_gm0420.Controls.Add(Me.Txt_gm0439)
        Me.Pnl_gm0420.Controls.Add(Me.Txt_gm0438)
        Me.Pnl_gm0420.Controls.Add(Me.Txt_gm0440)
        Me.Pnl_gm0420.Controls.Add(Me.Txt_gm0441)
        Me.Pnl_gm0420.Location = New System.Drawing.Point(623, 13)
        Me.Pnl_gm0420.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0420.Name = "Pnl_gm0420"
        Me.Pnl_gm0420.Size = New System.Drawing.Size(100, 185)
        Me.Pnl_gm0420.TabIndex = 10
        '
        'Cmb_gm0432
        '
        Me.Cmb_gm0432.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0432.FormattingEnabled = True
        Me.Cmb_gm0432.Location = New System.Drawing.Point(3, 80)
        Me.Cmb_gm0432.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0432.Name = "Cmb_gm0432"
        Me.Cmb_gm0432.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0432.TabIndex = 3
        '
        'Cmb_gm0431
        '
        Me.Cmb_gm0431.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0431.FormattingEnabled = True
        Me.Cmb_gm0431.Location = New System.Drawing.Point(3, 54)
        Me.Cmb_gm0431.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0431.Name = "Cmb_gm0431"
        Me.Cmb_gm0431.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0431.TabIndex = 2
        '
        'Cmb_gm0430
        '
        Me.Cmb_gm0430.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0430.FormattingEnabled = True
        Me.Cmb_gm0430.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_gm0430.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0430.Name = "Cmb_gm0430"
        Me.Cmb_gm0430.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0430.TabIndex = 1
        '
        'Cmb_gm0429
        '
        Me.Cmb_gm0429.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0429.FormattingEnabled = True
        Me.Cmb_gm0429.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0429.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0429.Name = "Cmb_gm0429"
        Me.Cmb_gm0429.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0429.TabIndex = 0
        '
        'Cmb_gm0435
        '
        Me.Cmb_gm0435.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0435.FormattingEnabled = True
        Me.Cmb_gm0435.Location = New System.Drawing.Point(3, 158)
        Me.Cmb_gm0435.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0435.Name = "Cmb_gm0435"
        Me.Cmb_gm0435.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0435.TabIndex = 6
        '
        'Cmb_gm0434
        '
        Me.Cmb_gm0434.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0434.FormattingEnabled = True
        Me.Cmb_gm0434.Location = New System.Drawing.Point(3, 132)
        Me.Cmb_gm0434.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0434.Name = "Cmb_gm0434"
        Me.Cmb_gm0434.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0434.TabIndex = 5
        '
        'Cmb_gm0433
        '
        Me.Cmb_gm0433.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0433.FormattingEnabled = True
        Me.Cmb_gm0433.Location = New System.Drawing.Point(3, 106)
        Me.Cmb_gm0433.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0433.Name = "Cmb_gm0433"
        Me.Cmb_gm0433.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0433.TabIndex = 4
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(4, 212)
        Me.TextBox123.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(101, 22)
        Me.TextBox123.TabIndex = 26
        '
        'Txt_gm0439
        '
        Me.Txt_gm0439.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0439.Location = New System.Drawing.Point(3, 29)
        Me.Txt_gm0439.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0439.Name = "Txt_gm0439"
        Me.Txt_gm0439.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0439.TabIndex = 1
        '
        'Txt_gm0438
        '
        Me.Txt_gm0438.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0438.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0438.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0438.Name = "Txt_gm0438"
        Me.Txt_gm0438.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0438.TabIndex = 0
        '
        'Txt_gm0440
        '
        Me.Txt_gm0440.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0440.Location = New System.Drawing.Point(3, 55)
        Me.Txt_gm0440.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0440.Name = "Txt_gm0440"
        Me.Txt_gm0440.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0440.TabIndex = 2
        '
        'Txt_gm0441
        '
        Me.Txt_gm0441.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0441.Location = New System.Drawing.Point(3, 81)
        Me.Txt_gm0441.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0441.Name = "Txt_gm0441"
        Me.Txt_gm0441.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0441.TabIndex = 3
        '
        'Pnl_gm0410
        '
        Me.Pnl_gm0410.Controls.Add(Me.Txt_gm0404)
        Me.Pnl_gm0410.Controls.Add(Me.Label90)
        Me.Pnl_gm0410.Controls.Add(Me.Txt_gm0403)
        Me.Pnl_gm0410.Controls.Add(Me.Cmb_gm0400)
        Me.Pnl_gm0410.Controls.Add(Me.Txt_gm0402)
        Me.Pnl_gm0410.Controls.Add(Me.Txt_gm0401)
        Me.Pnl_gm0410.Location = New System.Drawing.Point(5, 5)
        Me.Pnl_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0410.Name = "Pnl_gm0410"
        Me.Pnl_gm0410.Size = New System.Drawing.Size(100, 148)
        Me.Pnl_gm0410.TabIndex = 0
        '
        'Txt_gm0404
        '
        Me.Txt_gm0404.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0404.Location = New System.Drawing.Point(3, 123)
        Me.Txt_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0404.Name = "Txt_gm0404"
        Me.Txt_gm0404.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0404.TabIndex = 4
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(29, 6)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(50, 15)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "1 列目"
        '
        'Txt_gm0403
        '
        Me.Txt_gm0403.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0403.Location = New System.Drawing.Point(3, 99)
        Me.Txt_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0403.Name = "Txt_gm0403"
        Me.Txt_gm0403.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0403.TabIndex = 3
        '
        'Cmb_gm0400
        '
        Me.Cmb_gm0400.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0400.FormattingEnabled = True
        Me.Cmb_gm0400.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0400.Name = "Cmb_gm0400"
        Me.Cmb_gm0400.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0400.TabIndex = 0
        '
        'Txt_gm0402
        '
        Me.Txt_gm0402.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0402.Location = New System.Drawing.Point(3, 75)
        Me.Txt_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0402.Name = "Txt_gm0402"
        Me.Txt_gm0402.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0402.TabIndex = 2
        '
        'Txt_gm0401
        '
        Me.Txt_gm0401.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0401.Location = New System.Drawing.Point(3, 51)
        Me.Txt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0401.Name = "Txt_gm0401"
        Me.Txt_gm0401.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0401.TabIndex = 1
        '
        'Pnl_gm0416
        '
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0420)
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0423)
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0419)
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0417)
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0418)
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0421)
        Me.Pnl_gm0416.Controls.Add(Me.Cmb_gm0422)
        Me.Pnl_gm0416.Controls.Add(Me.TextBox114)
        Me.Pnl_gm0416.Controls.Add(Me.Txt_gm0424)
        Me.Pnl_gm0416.Controls.Add(Me.Txt_gm0423)
        Me.Pnl_gm0416.Controls.Add(Me.Txt_gm0425)
        Me.Pnl_gm0416.Controls.Add(Me.Txt_gm0426)
        Me.Pnl_gm0416.Location = New System.Drawing.Point(524, 13)
        Me.Pnl_gm0416.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0416.Name = "Pnl_gm0416"
        Me.Pnl_gm0416.Size = New System.Drawing.Size(100, 185)
        Me.Pnl_gm0416.TabIndex = 6
        '
        'Cmb_gm0420
        '
        Me.Cmb_gm0420.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0420.FormattingEnabled = True
        Me.Cmb_gm0420.Location = New System.Drawing.Point(3, 80)
        Me.Cmb_gm0420.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0420.Name = "Cmb_gm0420"
        Me.Cmb_gm0420.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0420.TabIndex = 3
        '
        'Cmb_gm0423
        '
        Me.Cmb_gm0423.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0423.FormattingEnabled = True
        Me.Cmb_gm0423.Location = New System.Drawing.Point(3, 158)
        Me.Cmb_gm0423.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0423.Name = "Cmb_gm0423"
        Me.Cmb_gm0423.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0423.TabIndex = 6
        '
        'Cmb_gm0419
        '
        Me.Cmb_gm0419.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0419.FormattingEnabled = True
        Me.Cmb_gm0419.Location = New System.Drawing.Point(3, 54)
        Me.Cmb_gm0419.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0419.Name = "Cmb_gm0419"
        Me.Cmb_gm0419.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0419.TabIndex = 2
        '
        'Cmb_gm0417
        '
        Me.Cmb_gm0417.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0417.FormattingEnabled = True
        Me.Cmb_gm0417.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0417.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0417.Name = "Cmb_gm0417"
        Me.Cmb_gm0417.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0417.TabIndex = 0
        '
        'Cmb_gm0418
        '
        Me.Cmb_gm0418.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0418.FormattingEnabled = True
        Me.Cmb_gm0418.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_gm0418.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0418.Name = "Cmb_gm0418"
        Me.Cmb_gm0418.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0418.TabIndex = 1
        '
        'Cmb_gm0421
        '
        Me.Cmb_gm0421.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0421.FormattingEnabled = True
        Me.Cmb_gm0421.Location = New System.Drawing.Point(3, 106)
        Me.Cmb_gm0421.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0421.Name = "Cmb_gm0421"
        Me.Cmb_gm0421.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0421.TabIndex = 4
        '
        'Cmb_gm0422
        '
        Me.Cmb_gm0422.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0422.FormattingEnabled = True
        Me.Cmb_gm0422.Location = New System.Drawing.Point(3, 132)
        Me.Cmb_gm0422.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0422.Name = "Cmb_gm0422"
        Me.Cmb_gm0422.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0422.TabIndex = 5
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(4, 212)
        Me.TextBox114.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(101, 22)
        Me.TextBox114.TabIndex = 26
        '
        'Txt_gm0424
        '
        Me.Txt_gm0424.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0424.Location = New System.Drawing.Point(3, 29)
        Me.Txt_gm0424.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0424.Name = "Txt_gm0424"
        Me.Txt_gm0424.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0424.TabIndex = 1
        '
        'Txt_gm0423
        '
        Me.Txt_gm0423.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0423.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0423.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0423.Name = "Txt_gm0423"
        Me.Txt_gm0423.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0423.TabIndex = 0
        '
        'Txt_gm0425
        '
        Me.Txt_gm0425.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0425.Location = New System.Drawing.Point(3, 55)
        Me.Txt_gm0425.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0425.Name = "Txt_gm0425"
        Me.Txt_gm0425.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0425.TabIndex = 2
        '
        'Txt_gm0426
        '
        Me.Txt_gm0426.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0426.Location = New System.Drawing.Point(3, 81)
        Me.Txt_gm0426.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0426.Name = "Txt_gm0426"
        Me.Txt_gm0426.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0426.TabIndex = 3
        '
        'Pnl_gm0414
        '
        Me.Pnl_gm0414.Controls.Add(Me.Txt_gm0419)
        Me.Pnl_gm0414.Controls.Add(Me.Label94)
        Me.Pnl_gm0414.Controls.Add(Me.Txt_gm0418)
        Me.Pnl_gm0414.Controls.Add(Me.Cmb_gm0412)
        Me.Pnl_gm0414.Controls.Add(Me.Txt_gm0417)
        Me.Pnl_gm0414.Controls.Add(Me.Txt_gm0416)
        Me.Pnl_gm0414.Location = New System.Drawing.Point(104, 5)
        Me.Pnl_gm0414.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0414.Name = "Pnl_gm0414"
        Me.Pnl_gm0414.Size = New System.Drawing.Size(100, 148)
        Me.Pnl_gm0414.TabIndex = 4
        '
        'Txt_gm0419
        '
        Me.Txt_gm0419.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0419.Location = New System.Drawing.Point(3, 123)
        Me.Txt_gm0419.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0419.Name = "Txt_gm0419"
        Me.Txt_gm0419.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0419.TabIndex = 4
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(29, 6)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(50, 15)
        Me.Label94.TabIndex = 24
        Me.Label94.Text = "2 列目"
        '
        'Txt_gm0418
        '
        Me.Txt_gm0418.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0418.Location = New System.Drawing.Point(3, 99)
        Me.Txt_gm0418.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0418.Name = "Txt_gm0418"
        Me.Txt_gm0418.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0418.TabIndex = 3
        '
        'Cmb_gm0412
        '
        Me.Cmb_gm0412.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0412.FormattingEnabled = True
        Me.Cmb_gm0412.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_gm0412.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0412.Name = "Cmb_gm0412"
        Me.Cmb_gm0412.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0412.TabIndex = 0
        '
        'Txt_gm0417
        '
        Me.Txt_gm0417.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0417.Location = New System.Drawing.Point(3, 75)
        Me.Txt_gm0417.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0417.Name = "Txt_gm0417"
        Me.Txt_gm0417.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0417.TabIndex = 2
        '
        'Txt_gm0416
        '
        Me.Txt_gm0416.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0416.Location = New System.Drawing.Point(3, 51)
        Me.Txt_gm0416.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0416.Name = "Txt_gm0416"
        Me.Txt_gm0416.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0416.TabIndex = 1
        '
        'Pnl_gm0418
        '
        Me.Pnl_gm0418.Controls.Add(Me.Txt_gm0434)
        Me.Pnl_gm0418.Controls.Add(Me.Label95)
        Me.Pnl_gm0418.Controls.Add(Me.Txt_gm0433)
        Me.Pnl_gm0418.Controls.Add(Me.Cmb_gm0424)
        Me.Pnl_gm0418.Controls.Add(Me.Txt_gm0432)
        Me.Pnl_gm0418.Controls.Add(Me.Txt_gm0431)
        Me.Pnl_gm0418.Location = New System.Drawing.Point(203, 5)
        Me.Pnl_gm0418.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0418.Name = "Pnl_gm0418"
        Me.Pnl_gm0418.Size = New System.Drawing.Size(100, 148)
        Me.Pnl_gm0418.TabIndex = 8
        '
        'Txt_gm0434
        '
        Me.Txt_gm0434.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0434.Location = New System.Drawing.Point(3, 123)
        Me.Txt_gm0434.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0434.Name = "Txt_gm0434"
        Me.Txt_gm0434.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0434.TabIndex = 4
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(29, 6)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(50, 15)
        Me.Label95.TabIndex = 24
        Me.Label95.Text = "3 列目"
        '
        'Txt_gm0433
        '
        Me.Txt_gm0433.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0433.Location = New System.Drawing.Point(3, 99)
        Me.Txt_gm0433.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0433.Name = "Txt_gm0433"
        Me.Txt_gm0433.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0433.TabIndex = 3
        '
        'Cmb_gm0424
        '
        Me.Cmb_gm0424.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0424.FormattingEnabled = True
        Me.Cmb_gm0424.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_gm0424.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0424.Name = "Cmb_gm0424"
        Me.Cmb_gm0424.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0424.TabIndex = 0
        '
        'Txt_gm0432
        '
        Me.Txt_gm0432.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0432.Location = New System.Drawing.Point(3, 75)
        Me.Txt_gm0432.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0432.Name = "Txt_gm0432"
        Me.Txt_gm0432.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0432.TabIndex = 2
        '
        'Txt_gm0431
        '
        Me.Txt_gm0431.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0431.Location = New System.Drawing.Point(3, 51)
        Me.Txt_gm0431.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0431.Name = "Txt_gm0431"
        Me.Txt_gm0431.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0431.TabIndex = 1
        '
        'Pnl_gm0421
        '
        Me.Pnl_gm0421.Controls.Add(Me.Chk_gm0402)
        Me.Pnl_gm0421.Controls.Add(Me.Txt_gm0444)
        Me.Pnl_gm0421.Controls.Add(Me.Cmb_gm0441)
        Me.Pnl_gm0421.Controls.Add(Me.Txt_gm0445)
        Me.Pnl_gm0421.Controls.Add(Me.Txt_gm0442)
        Me.Pnl_gm0421.Controls.Add(Me.Txt_gm0443)
        Me.Pnl_gm0421.Location = New System.Drawing.Point(203, 309)
        Me.Pnl_gm0421.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0421.Name = "Pnl_gm0421"
        Me.Pnl_gm0421.Size = New System.Drawing.Size(100, 153)
        Me.Pnl_gm0421.TabIndex = 11
        '
        'Chk_gm0402
        '
        Me.Chk_gm0402.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_gm0402.Location = New System.Drawing.Point(1, 127)
        Me.Chk_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0402.Name = "Chk_gm0402"
        Me.Chk_gm0402.Size = New System.Drawing.Size(96, 23)
        Me.Chk_gm0402.TabIndex = 4
        Me.Chk_gm0402.Text = "カタログ値"
        Me.Chk_gm0402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0402.UseVisualStyleBackColor = True
        '
        'Txt_gm0444
        '
        Me.Txt_gm0444.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0444.Location = New System.Drawing.Point(3, 78)
        Me.Txt_gm0444.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0444.Name = "Txt_gm0444"
        Me.Txt_gm0444.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0444.TabIndex = 3
        '
        'Cmb_gm0441
        '
        Me.Cmb_gm0441.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0441.FormattingEnabled = True
        Me.Cmb_gm0441.Location = New System.Drawing.Point(3, 27)
        Me.Cmb_gm0441.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0441.Name = "Cmb_gm0441"
        Me.Cmb_gm0441.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0441.TabIndex = 1
        '
        'Txt_gm0445
        '
        Me.Txt_gm0445.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0445.Location = New System.Drawing.Point(3, 102)
        Me.Txt_gm0445.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0445.Name = "Txt_gm0445"
        Me.Txt_gm0445.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0445.TabIndex = 4
        '
        'Txt_gm0442
        '
        Me.Txt_gm0442.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0442.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0442.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0442.Name = "Txt_gm0442"
        Me.Txt_gm0442.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0442.TabIndex = 0
        '
        'Txt_gm0443
        '
        Me.Txt_gm0443.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0443.Location = New System.Drawing.Point(3, 54)
        Me.Txt_gm0443.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0443.Name = "Txt_gm0443"
        Me.Txt_gm0443.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0443.TabIndex = 2
        '
        'Pnl_gm0422
        '
        Me.Pnl_gm0422.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_gm0422.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0422.Name = "Pnl_gm0422"
        Me.Pnl_gm0422.Size = New System.Drawing.Size(308, 153)
        Me.Pnl_gm0422.TabIndex = 12
        '
        'Pnl_gm0423
        '
        Me.Pnl_gm0423.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_gm0423.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0423.Name = "Pnl_gm0423"
        Me.Pnl_gm0423.Size = New System.Drawing.Size(267, 125)
        Me.Pnl_gm0423.TabIndex = 13
        '
        'Pnl_gm0424
        '
        Me.Pnl_gm0424.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_gm0424.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0424.Name = "Pnl_gm0424"
        Me.Pnl_gm0424.Size = New System.Drawing.Size(267, 125)
        Me.Pnl_gm0424.TabIndex = 14
        '
        'Pnl_gm0411
        '
        Me.Pnl_gm0411.Controls.Add(Me.Cmb_gm0403)
        Me.Pnl_gm0411.Controls.Add(Me.Btn_gm0400)
        Me.Pnl_gm0411.Controls.Add(Me.Cmb_gm0401)
        Me.Pnl_gm0411.Controls.Add(Me.Cmb_gm0402)
        Me.Pnl_gm0411.Controls.Add(Me.Cmb_gm0436)
        Me.Pnl_gm0411.Controls.Add(Me.Cmb_gm0404)
        Me.Pnl_gm0411.Controls.Add(Me.Txt_gm0406)
        Me.Pnl_gm0411.Controls.Add(Me.Txt_gm0407)
        Me.Pnl_gm0411.Controls.Add(Me.Txt_gm0405)
        Me.Pnl_gm0411.Location = New System.Drawing.Point(5, 152)
        Me.Pnl_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0411.Name = "Pnl_gm0411"
        Me.Pnl_gm0411.Size = New System.Drawing.Size(100, 158)
        Me.Pnl_gm0411.TabIndex = 1
        '
        'Cmb_gm0403
        '
        Me.Cmb_gm0403.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0403.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0403.FormattingEnabled = True
        Me.Cmb_gm0403.Location = New System.Drawing.Point(3, 54)
        Me.Cmb_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0403.Name = "Cmb_gm0403"
        Me.Cmb_gm0403.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0403.TabIndex = 5
        '
        'Btn_gm0400
        '
        Me.Btn_gm0400.Location = New System.Drawing.Point(3, 133)
        Me.Btn_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0400.Name = "Btn_gm0400"
        Me.Btn_gm0400.Size = New System.Drawing.Size(93, 23)
        Me.Btn_gm0400.TabIndex = 8
        Me.Btn_gm0400.Text = "設定"
        Me.Btn_gm0400.UseVisualStyleBackColor = True
        '
        'Cmb_gm0401
        '
        Me.Cmb_gm0401.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0401.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0401.FormattingEnabled = True
        Me.Cmb_gm0401.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0401.Name = "Cmb_gm0401"
        Me.Cmb_gm0401.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0401.TabIndex = 1
        '
        'Cmb_gm0402
        '
        Me.Cmb_gm0402.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0402.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0402.FormattingEnabled = True
        Me.Cmb_gm0402.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0402.Name = "Cmb_gm0402"
        Me.Cmb_gm0402.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0402.TabIndex = 3
        '
        'Cmb_gm0436
        '
        Me.Cmb_gm0436.FormattingEnabled = True
        Me.Cmb_gm0436.Location = New System.Drawing.Point(3, 107)
        Me.Cmb_gm0436.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0436.Name = "Cmb_gm0436"
        Me.Cmb_gm0436.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0436.TabIndex = 7
        '
        'Cmb_gm0404
        '
        Me.Cmb_gm0404.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0404.FormattingEnabled = True
        Me.Cmb_gm0404.Location = New System.Drawing.Point(3, 80)
        Me.Cmb_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0404.Name = "Cmb_gm0404"
        Me.Cmb_gm0404.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0404.TabIndex = 6
        '
        'Txt_gm0406
        '
        Me.Txt_gm0406.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0406.Location = New System.Drawing.Point(3, 28)
        Me.Txt_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0406.Name = "Txt_gm0406"
        Me.Txt_gm0406.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0406.TabIndex = 2
        '
        'Txt_gm0407
        '
        Me.Txt_gm0407.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0407.Location = New System.Drawing.Point(3, 55)
        Me.Txt_gm0407.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0407.Name = "Txt_gm0407"
        Me.Txt_gm0407.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0407.TabIndex = 4
        '
        'Txt_gm0405
        '
        Me.Txt_gm0405.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0405.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0405.Name = "Txt_gm0405"
        Me.Txt_gm0405.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0405.TabIndex = 0
        '
        'Pnl_gm0417
        '
        Me.Pnl_gm0417.Controls.Add(Me.Chk_gm0401)
        Me.Pnl_gm0417.Controls.Add(Me.Txt_gm0429)
        Me.Pnl_gm0417.Controls.Add(Me.Cmb_gm0440)
        Me.Pnl_gm0417.Controls.Add(Me.Txt_gm0430)
        Me.Pnl_gm0417.Controls.Add(Me.Txt_gm0427)
        Me.Pnl_gm0417.Controls.Add(Me.Txt_gm0428)
        Me.Pnl_gm0417.Location = New System.Drawing.Point(104, 309)
        Me.Pnl_gm0417.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0417.Name = "Pnl_gm0417"
        Me.Pnl_gm0417.Size = New System.Drawing.Size(100, 153)
        Me.Pnl_gm0417.TabIndex = 7
        '
        'Chk_gm0401
        '
        Me.Chk_gm0401.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_gm0401.Location = New System.Drawing.Point(1, 127)
        Me.Chk_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0401.Name = "Chk_gm0401"
        Me.Chk_gm0401.Size = New System.Drawing.Size(96, 23)
        Me.Chk_gm0401.TabIndex = 4
        Me.Chk_gm0401.Text = "カタログ値"
        Me.Chk_gm0401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0401.UseVisualStyleBackColor = True
        '
        'Txt_gm0429
        '
        Me.Txt_gm0429.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0429.Location = New System.Drawing.Point(3, 78)
        Me.Txt_gm0429.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0429.Name = "Txt_gm0429"
        Me.Txt_gm0429.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0429.TabIndex = 3
        '
        'Cmb_gm0440
        '
        Me.Cmb_gm0440.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0440.FormattingEnabled = True
        Me.Cmb_gm0440.Location = New System.Drawing.Point(3, 27)
        Me.Cmb_gm0440.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0440.Name = "Cmb_gm0440"
        Me.Cmb_gm0440.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0440.TabIndex = 1
        '
        'Txt_gm0430
        '
        Me.Txt_gm0430.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0430.Location = New System.Drawing.Point(3, 102)
        Me.Txt_gm0430.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0430.Name = "Txt_gm0430"
        Me.Txt_gm0430.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0430.TabIndex = 4
        '
        'Txt_gm0427
        '
        Me.Txt_gm0427.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0427.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0427.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0427.Name = "Txt_gm0427"
        Me.Txt_gm0427.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0427.TabIndex = 0
        '
        'Txt_gm0428
        '
        Me.Txt_gm0428.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0428.Location = New System.Drawing.Point(3, 54)
        Me.Txt_gm0428.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0428.Name = "Txt_gm0428"
        Me.Txt_gm0428.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0428.TabIndex = 2
        '
        'Pnl_gm0419
        '
        Me.Pnl_gm0419.Controls.Add(Me.Cmb_gm0426)
        Me.Pnl_gm0419.Controls.Add(Me.Btn_gm0402)
        Me.Pnl_gm0419.Controls.Add(Me.Cmb_gm0425)
        Me.Pnl_gm0419.Controls.Add(Me.Cmb_gm0427)
        Me.Pnl_gm0419.Controls.Add(Me.Cmb_gm0438)
        Me.Pnl_gm0419.Controls.Add(Me.Cmb_gm0428)
        Me.Pnl_gm0419.Controls.Add(Me.Txt_gm0436)
        Me.Pnl_gm0419.Controls.Add(Me.Txt_gm0435)
        Me.Pnl_gm0419.Controls.Add(Me.Txt_gm0437)
        Me.Pnl_gm0419.Location = New System.Drawing.Point(203, 152)
        Me.Pnl_gm0419.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0419.Name = "Pnl_gm0419"
        Me.Pnl_gm0419.Size = New System.Drawing.Size(100, 158)
        Me.Pnl_gm0419.TabIndex = 9
        '
        'Cmb_gm0426
        '
        Me.Cmb_gm0426.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0426.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0426.FormattingEnabled = True
        Me.Cmb_gm0426.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_gm0426.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0426.Name = "Cmb_gm0426"
        Me.Cmb_gm0426.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0426.TabIndex = 3
        '
        'Btn_gm0402
        '
        Me.Btn_gm0402.Location = New System.Drawing.Point(3, 133)
        Me.Btn_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0402.Name = "Btn_gm0402"
        Me.Btn_gm0402.Size = New System.Drawing.Size(93, 23)
        Me.Btn_gm0402.TabIndex = 8
        Me.Btn_gm0402.Text = "設定"
        Me.Btn_gm0402.UseVisualStyleBackColor = True
        '
        'Cmb_gm0425
        '
        Me.Cmb_gm0425.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0425.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0425.FormattingEnabled = True
        Me.Cmb_gm0425.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0425.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0425.Name = "Cmb_gm0425"
        Me.Cmb_gm0425.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0425.TabIndex = 1
        '
        'Cmb_gm0427
        '
        Me.Cmb_gm0427.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0427.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0427.FormattingEnabled = True
        Me.Cmb_gm0427.Location = New System.Drawing.Point(3, 54)
        Me.Cmb_gm0427.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0427.Name = "Cmb_gm0427"
        Me.Cmb_gm0427.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0427.TabIndex = 5
        '
        'Cmb_gm0438
        '
        Me.Cmb_gm0438.FormattingEnabled = True
        Me.Cmb_gm0438.Location = New System.Drawing.Point(3, 107)
        Me.Cmb_gm0438.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0438.Name = "Cmb_gm0438"
        Me.Cmb_gm0438.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0438.TabIndex = 7
        '
        'Cmb_gm0428
        '
        Me.Cmb_gm0428.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0428.FormattingEnabled = True
        Me.Cmb_gm0428.Location = New System.Drawing.Point(3, 80)
        Me.Cmb_gm0428.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0428.Name = "Cmb_gm0428"
        Me.Cmb_gm0428.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0428.TabIndex = 6
        '
        'Txt_gm0436
        '
        Me.Txt_gm0436.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0436.Location = New System.Drawing.Point(3, 28)
        Me.Txt_gm0436.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0436.Name = "Txt_gm0436"
        Me.Txt_gm0436.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0436.TabIndex = 2
        '
        'Txt_gm0435
        '
        Me.Txt_gm0435.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0435.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0435.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0435.Name = "Txt_gm0435"
        Me.Txt_gm0435.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0435.TabIndex = 0
        '
        'Txt_gm0437
        '
        Me.Txt_gm0437.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0437.Location = New System.Drawing.Point(3, 55)
        Me.Txt_gm0437.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0437.Name = "Txt_gm0437"
        Me.Txt_gm0437.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0437.TabIndex = 4
        '
        'Pnl_gm0413
        '
        Me.Pnl_gm0413.Controls.Add(Me.Txt_gm0414)
        Me.Pnl_gm0413.Controls.Add(Me.Cmb_gm0439)
        Me.Pnl_gm0413.Controls.Add(Me.Txt_gm0415)
        Me.Pnl_gm0413.Controls.Add(Me.Txt_gm0412)
        Me.Pnl_gm0413.Controls.Add(Me.Txt_gm0413)
        Me.Pnl_gm0413.Controls.Add(Me.Chk_gm0400)
        Me.Pnl_gm0413.Location = New System.Drawing.Point(5, 309)
        Me.Pnl_gm0413.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0413.Name = "Pnl_gm0413"
        Me.Pnl_gm0413.Size = New System.Drawing.Size(100, 153)
        Me.Pnl_gm0413.TabIndex = 3
        '
        'Txt_gm0414
        '
        Me.Txt_gm0414.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0414.Location = New System.Drawing.Point(3, 78)
        Me.Txt_gm0414.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0414.Name = "Txt_gm0414"
        Me.Txt_gm0414.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0414.TabIndex = 3
        '
        'Cmb_gm0439
        '
        Me.Cmb_gm0439.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0439.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Cmb_gm0439.FormattingEnabled = True
        Me.Cmb_gm0439.Location = New System.Drawing.Point(3, 27)
        Me.Cmb_gm0439.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0439.Name = "Cmb_gm0439"
        Me.Cmb_gm0439.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0439.TabIndex = 1
        '
        'Txt_gm0415
        '
        Me.Txt_gm0415.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0415.Location = New System.Drawing.Point(3, 102)
        Me.Txt_gm0415.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0415.Name = "Txt_gm0415"
        Me.Txt_gm0415.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0415.TabIndex = 4
        '
        'Txt_gm0412
        '
        Me.Txt_gm0412.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0412.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0412.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0412.Name = "Txt_gm0412"
        Me.Txt_gm0412.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0412.TabIndex = 0
        '
        'Txt_gm0413
        '
        Me.Txt_gm0413.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0413.Location = New System.Drawing.Point(3, 54)
        Me.Txt_gm0413.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0413.Name = "Txt_gm0413"
        Me.Txt_gm0413.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0413.TabIndex = 2
        '
        'Chk_gm0400
        '
        Me.Chk_gm0400.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_gm0400.Location = New System.Drawing.Point(1, 127)
        Me.Chk_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0400.Name = "Chk_gm0400"
        Me.Chk_gm0400.Size = New System.Drawing.Size(96, 23)
        Me.Chk_gm0400.TabIndex = 4
        Me.Chk_gm0400.Text = "カタログ値"
        Me.Chk_gm0400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0400.UseVisualStyleBackColor = True
        '
        'Pnl_gm0415
        '
        Me.Pnl_gm0415.Controls.Add(Me.Cmb_gm0414)
        Me.Pnl_gm0415.Controls.Add(Me.Btn_gm0401)
        Me.Pnl_gm0415.Controls.Add(Me.Cmb_gm0413)
        Me.Pnl_gm0415.Controls.Add(Me.Cmb_gm0415)
        Me.Pnl_gm0415.Controls.Add(Me.Cmb_gm0437)
        Me.Pnl_gm0415.Controls.Add(Me.Cmb_gm0416)
        Me.Pnl_gm0415.Controls.Add(Me.Txt_gm0421)
        Me.Pnl_gm0415.Controls.Add(Me.Txt_gm0422)
        Me.Pnl_gm0415.Controls.Add(Me.Txt_gm0420)
        Me.Pnl_gm0415.Location = New System.Drawing.Point(104, 152)
        Me.Pnl_gm0415.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0415.Name = "Pnl_gm0415"
        Me.Pnl_gm0415.Size = New System.Drawing.Size(100, 158)
        Me.Pnl_gm0415.TabIndex = 5
        '
        'Cmb_gm0414
        '
        Me.Cmb_gm0414.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0414.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0414.FormattingEnabled = True
        Me.Cmb_gm0414.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_gm0414.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0414.Name = "Cmb_gm0414"
        Me.Cmb_gm0414.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0414.TabIndex = 3
        '
        'Btn_gm0401
        '
        Me.Btn_gm0401.Location = New System.Drawing.Point(3, 133)
        Me.Btn_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0401.Name = "Btn_gm0401"
        Me.Btn_gm0401.Size = New System.Drawing.Size(93, 23)
        Me.Btn_gm0401.TabIndex = 8
        Me.Btn_gm0401.Text = "設定"
        Me.Btn_gm0401.UseVisualStyleBackColor = True
        '
        'Cmb_gm0413
        '
        Me.Cmb_gm0413.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0413.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0413.FormattingEnabled = True
        Me.Cmb_gm0413.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0413.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0413.Name = "Cmb_gm0413"
        Me.Cmb_gm0413.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0413.TabIndex = 1
        '
        'Cmb_gm0415
        '
        Me.Cmb_gm0415.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0415.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Cmb_gm0415.FormattingEnabled = True
        Me.Cmb_gm0415.Location = New System.Drawing.Point(3, 54)
        Me.Cmb_gm0415.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0415.Name = "Cmb_gm0415"
        Me.Cmb_gm0415.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0415.TabIndex = 5
        '
        'Cmb_gm0437
        '
        Me.Cmb_gm0437.FormattingEnabled = True
        Me.Cmb_gm0437.Location = New System.Drawing.Point(3, 107)
        Me.Cmb_gm0437.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0437.Name = "Cmb_gm0437"
        Me.Cmb_gm0437.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0437.TabIndex = 7
        '
        'Cmb_gm0416
        '
        Me.Cmb_gm0416.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0416.FormattingEnabled = True
        Me.Cmb_gm0416.Location = New System.Drawing.Point(3, 80)
        Me.Cmb_gm0416.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0416.Name = "Cmb_gm0416"
        Me.Cmb_gm0416.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0416.TabIndex = 6
        '
        'Txt_gm0421
        '
        Me.Txt_gm0421.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0421.Location = New System.Drawing.Point(3, 28)
        Me.Txt_gm0421.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0421.Name = "Txt_gm0421"
        Me.Txt_gm0421.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0421.TabIndex = 2
        '
        'Txt_gm0422
        '
        Me.Txt_gm0422.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0422.Location = New System.Drawing.Point(3, 55)
        Me.Txt_gm0422.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0422.Name = "Txt_gm0422"
        Me.Txt_gm0422.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0422.TabIndex = 4
        '
        'Txt_gm0420
        '
        Me.Txt_gm0420.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0420.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0420.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0420.Name = "Txt_gm0420"
        Me.Txt_gm0420.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0420.TabIndex = 0
        '
        'Pnl_gm0412
        '
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0406)
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0411)
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0405)
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0410)
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0407)
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0408)
        Me.Pnl_gm0412.Controls.Add(Me.Cmb_gm0409)
        Me.Pnl_gm0412.Controls.Add(Me.TextBox113)
        Me.Pnl_gm0412.Controls.Add(Me.Txt_gm0409)
        Me.Pnl_gm0412.Controls.Add(Me.Txt_gm0408)
        Me.Pnl_gm0412.Controls.Add(Me.Txt_gm0410)
        Me.Pnl_gm0412.Controls.Add(Me.Txt_gm0411)
        Me.Pnl_gm0412.Location = New System.Drawing.Point(425, 13)
        Me.Pnl_gm0412.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0412.Name = "Pnl_gm0412"
        Me.Pnl_gm0412.Size = New System.Drawing.Size(100, 185)
        Me.Pnl_gm0412.TabIndex = 2
        '
        'Cmb_gm0406
        '
        Me.Cmb_gm0406.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0406.FormattingEnabled = True
        Me.Cmb_gm0406.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0406.Name = "Cmb_gm0406"
        Me.Cmb_gm0406.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0406.TabIndex = 1
        '
        'Cmb_gm0411
        '
        Me.Cmb_gm0411.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0411.FormattingEnabled = True
        Me.Cmb_gm0411.Location = New System.Drawing.Point(3, 158)
        Me.Cmb_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0411.Name = "Cmb_gm0411"
        Me.Cmb_gm0411.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0411.TabIndex = 6
        '
        'Cmb_gm0405
        '
        Me.Cmb_gm0405.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0405.FormattingEnabled = True
        Me.Cmb_gm0405.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0405.Name = "Cmb_gm0405"
        Me.Cmb_gm0405.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0405.TabIndex = 0
        '
        'Cmb_gm0410
        '
        Me.Cmb_gm0410.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0410.FormattingEnabled = True
        Me.Cmb_gm0410.Location = New System.Drawing.Point(3, 132)
        Me.Cmb_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0410.Name = "Cmb_gm0410"
        Me.Cmb_gm0410.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0410.TabIndex = 5
        '
        'Cmb_gm0407
        '
        Me.Cmb_gm0407.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0407.FormattingEnabled = True
        Me.Cmb_gm0407.Location = New System.Drawing.Point(3, 54)
        Me.Cmb_gm0407.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0407.Name = "Cmb_gm0407"
        Me.Cmb_gm0407.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0407.TabIndex = 2
        '
        'Cmb_gm0408
        '
        Me.Cmb_gm0408.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0408.FormattingEnabled = True
        Me.Cmb_gm0408.Location = New System.Drawing.Point(3, 80)
        Me.Cmb_gm0408.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0408.Name = "Cmb_gm0408"
        Me.Cmb_gm0408.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0408.TabIndex = 3
        '
        'Cmb_gm0409
        '
        Me.Cmb_gm0409.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0409.FormattingEnabled = True
        Me.Cmb_gm0409.Location = New System.Drawing.Point(3, 106)
        Me.Cmb_gm0409.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0409.Name = "Cmb_gm0409"
        Me.Cmb_gm0409.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0409.TabIndex = 4
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(4, 212)
        Me.TextBox113.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(101, 22)
        Me.TextBox113.TabIndex = 26
        '
        'Txt_gm0409
        '
        Me.Txt_gm0409.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0409.Location = New System.Drawing.Point(3, 29)
        Me.Txt_gm0409.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0409.Name = "Txt_gm0409"
        Me.Txt_gm0409.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0409.TabIndex = 2
        '
        'Txt_gm0408
        '
        Me.Txt_gm0408.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0408.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm0408.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0408.Name = "Txt_gm0408"
        Me.Txt_gm0408.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0408.TabIndex = 0
        '
        'Txt_gm0410
        '
        Me.Txt_gm0410.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0410.Location = New System.Drawing.Point(3, 55)
        Me.Txt_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0410.Name = "Txt_gm0410"
        Me.Txt_gm0410.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0410.TabIndex = 2
        '
        'Txt_gm0411
        '
        Me.Txt_gm0411.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0411.Location = New System.Drawing.Point(3, 81)
        Me.Txt_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0411.Name = "Txt_gm0411"
        Me.Txt_gm0411.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm0411.TabIndex = 3
        '
        'Pnl_gm0400
        '
        Me.Pnl_gm0400.Controls.Add(Me.Label301)
        Me.Pnl_gm0400.Controls.Add(Me.Label249)
        Me.Pnl_gm0400.Controls.Add(Me.Label248)
        Me.Pnl_gm0400.Controls.Add(Me.Label247)
        Me.Pnl_gm0400.Controls.Add(Me.Label142)
        Me.Pnl_gm0400.Controls.Add(Me.Label143)
        Me.Pnl_gm0400.Controls.Add(Me.Label93)
        Me.Pnl_gm0400.Controls.Add(Me.Label92)
        Me.Pnl_gm0400.Controls.Add(Me.Label91)
        Me.Pnl_gm0400.Controls.Add(Me.Label89)
        Me.Pnl_gm0400.Controls.Add(Me.Label88)
        Me.Pnl_gm0400.Controls.Add(Me.Label87)
        Me.Pnl_gm0400.Controls.Add(Me.Label86)
        Me.Pnl_gm0400.Location = New System.Drawing.Point(8, 13)
        Me.Pnl_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0400.Name = "Pnl_gm0400"
        Me.Pnl_gm0400.Size = New System.Drawing.Size(240, 153)
        Me.Pnl_gm0400.TabIndex = 0
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(177, 83)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(14, 15)
        Me.Label301.TabIndex = 15
        Me.Label301.Text = "b"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(177, 132)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(14, 15)
        Me.Label249.TabIndex = 14
        Me.Label249.Text = "d"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(177, 108)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(15, 15)
        Me.Label248.TabIndex = 13
        Me.Label248.Text = "c"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(177, 59)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(14, 15)
        Me.Label247.TabIndex = 12
        Me.Label247.Text = "a"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(205, 108)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(28, 15)
        Me.Label142.TabIndex = 11
        Me.Label142.Text = "(m)"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(5, 108)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(77, 15)
        Me.Label143.TabIndex = 10
        Me.Label143.Text = "埋め込み長(実寸長)"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(201, 132)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(32, 15)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "(度)"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(205, 83)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(28, 15)
        Me.Label92.TabIndex = 6
        Me.Label92.Text = "(m)"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(205, 59)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(28, 15)
        Me.Label91.TabIndex = 5
        Me.Label91.Text = "(m)"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(5, 132)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(52, 15)
        Me.Label89.TabIndex = 4
        Me.Label89.Text = "傾斜角"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(5, 83)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(37, 15)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "杭長"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 59)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(52, 15)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "杭間隔"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(5, 33)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(64, 15)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "杭の種類"
        '
        'Pnl_gm0401
        '
        Me.Pnl_gm0401.Controls.Add(Me.Label225)
        Me.Pnl_gm0401.Controls.Add(Me.Label106)
        Me.Pnl_gm0401.Controls.Add(Me.Label105)
        Me.Pnl_gm0401.Controls.Add(Me.Label104)
        Me.Pnl_gm0401.Controls.Add(Me.Label101)
        Me.Pnl_gm0401.Controls.Add(Me.Label100)
        Me.Pnl_gm0401.Controls.Add(Me.Label98)
        Me.Pnl_gm0401.Controls.Add(Me.Label97)
        Me.Pnl_gm0401.Controls.Add(Me.Label96)
        Me.Pnl_gm0401.Location = New System.Drawing.Point(8, 165)
        Me.Pnl_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0401.Name = "Pnl_gm0401"
        Me.Pnl_gm0401.Size = New System.Drawing.Size(240, 158)
        Me.Pnl_gm0401.TabIndex = 1
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(5, 138)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(52, 15)
        Me.Label225.TabIndex = 17
        Me.Label225.Text = "充填材"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(194, 58)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(39, 15)
        Me.Label106.TabIndex = 16
        Me.Label106.Text = "(mm)"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(194, 32)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(39, 15)
        Me.Label105.TabIndex = 15
        Me.Label105.Text = "(mm)"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(194, 6)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(39, 15)
        Me.Label104.TabIndex = 14
        Me.Label104.Text = "(mm)"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(5, 110)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(97, 15)
        Me.Label101.TabIndex = 9
        Me.Label101.Text = "継手有効間隔"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(5, 84)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(77, 15)
        Me.Label100.TabIndex = 8
        Me.Label100.Text = "杭の種類 2"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(5, 58)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(45, 15)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "厚さ 2"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(5, 32)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 15)
        Me.Label97.TabIndex = 5
        Me.Label97.Text = "厚さ 1"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(5, 6)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(37, 15)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "外径"
        '
        'Gpb_gm0402
        '
        Me.Gpb_gm0402.Controls.Add(Me.Txt_gm0400)
        Me.Gpb_gm0402.Location = New System.Drawing.Point(24, 375)
        Me.Gpb_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0402.Name = "Gpb_gm0402"
        Me.Gpb_gm0402.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0402.Size = New System.Drawing.Size(163, 71)
        Me.Gpb_gm0402.TabIndex = 0
        Me.Gpb_gm0402.TabStop = False
        Me.Gpb_gm0402.Text = "杭縦断方向間隔(m)"
        '
        'Txt_gm0400
        '
        Me.Txt_gm0400.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0400.Location = New System.Drawing.Point(47, 31)
        Me.Txt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0400.Name = "Txt_gm0400"
        Me.Txt_gm0400.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0400.TabIndex = 20
        '
        'Pic_gm0400
        '
        Me.Pic_gm0400.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0400.Location = New System.Drawing.Point(26, 27)
        Me.Pic_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0400.Name = "Pic_gm0400"
        Me.Pic_gm0400.Size = New System.Drawing.Size(300, 325)
        Me.Pic_gm0400.TabIndex = 0
        Me.Pic_gm0400.TabStop = False
        '
        'Gpb_gm0032
        '
        Me.Gpb_gm0032.Controls.Add(Me.Btn_gm0002)
        Me.Gpb_gm0032.Location = New System.Drawing.Point(988, 262)
        Me.Gpb_gm0032.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0032.Name = "Gpb_gm0032"
        Me.Gpb_gm0032.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0032.Size = New System.Drawing.Size(313, 84)
        Me.Gpb_gm0032.TabIndex = 26
        Me.Gpb_gm0032.TabStop = False
        Me.Gpb_gm0032.Text = "鋼矢板による計算"
        '
        'Btn_gm0002
        '
        Me.Btn_gm0002.Location = New System.Drawing.Point(111, 30)
        Me.Btn_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0002.Name = "Btn_gm0002"
        Me.Btn_gm0002.Size = New System.Drawing.Size(147, 35)
        Me.Btn_gm0002.TabIndex = 30
        Me.Btn_gm0002.Text = "設定"
        Me.Btn_gm0002.UseVisualStyleBackColor = True
        '
        'Tab_P041
        '
        Me.Tab_P041.Controls.Add(Me.Bt_Help041)
        Me.Tab_P041.Controls.Add(Me.Gpb_gm0404)
        Me.Tab_P041.Controls.Add(Me.Pnl_gm0404)
        Me.Tab_P041.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P041.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P041.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P041.Name = "Tab_P041"
        Me.Tab_P041.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P041.TabIndex = 2
        Me.Tab_P041.Text = "腐食"
        Me.Tab_P041.UseVisualStyleBackColor = True
        '
        'Bt_Help041
        '
        Me.Bt_Help041.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help041.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help041.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help041.Name = "Bt_Help041"
        Me.Bt_Help041.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help041.TabIndex = 20
        Me.Bt_Help041.Text = "ヘルプ"
        Me.Bt_Help041.UseVisualStyleBackColor = True
        '
        'Gpb_gm0404
        '
        Me.Gpb_gm0404.Controls.Add(Me.Pnl_gm0441)
        Me.Gpb_gm0404.Controls.Add(Me.Pnl_gm0440)
        Me.Gpb_gm0404.Controls.Add(Me.Pnl_gm0439)
        Me.Gpb_gm0404.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0404.Location = New System.Drawing.Point(20, 92)
        Me.Gpb_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0404.Name = "Gpb_gm0404"
        Me.Gpb_gm0404.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0404.Size = New System.Drawing.Size(894, 214)
        Me.Gpb_gm0404.TabIndex = 0
        Me.Gpb_gm0404.TabStop = False
        Me.Gpb_gm0404.Text = "耐用期間"
        '
        'Pnl_gm0441
        '
        Me.Pnl_gm0441.Controls.Add(Me.Label147)
        Me.Pnl_gm0441.Controls.Add(Me.GridofFsk12)
        Me.Pnl_gm0441.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0441.Location = New System.Drawing.Point(597, 16)
        Me.Pnl_gm0441.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0441.Name = "Pnl_gm0441"
        Me.Pnl_gm0441.Size = New System.Drawing.Size(290, 192)
        Me.Pnl_gm0441.TabIndex = 2
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label147.Location = New System.Drawing.Point(5, 5)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(50, 15)
        Me.Label147.TabIndex = 10
        Me.Label147.Text = "3 列目"
        '
        'GridofFsk12
        '
        Me.GridofFsk12.AEC_Cell_Col_Flg = True
        Me.GridofFsk12.AEC_Cell_EditFlg = True
        Me.GridofFsk12.AEC_Cell_MAX_Value = 0R
        Me.GridofFsk12.AEC_Cell_MIN_Value = 0R
        Me.GridofFsk12.AEC_Cell_TxtEditFlg = True
        Me.GridofFsk12.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk12.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk12.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk12.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk12.AEC_EnterFlg = False
        Me.GridofFsk12.AEC_GridName = ""
        Me.GridofFsk12.AEC_Gyo_CFlg = False
        Me.GridofFsk12.AEC_Gyo_Nmax = 0
        Me.GridofFsk12.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk12.AEC_HelpMsgFlag = False
        Me.GridofFsk12.Aec_Img_Click_Flg = True
        Me.GridofFsk12.AEC_Img_Enb_Change = 0
        Me.GridofFsk12.AEC_KeyCmdDelFlg = False
        Me.GridofFsk12.AEC_LeaveEv_Flg = 0
        Me.GridofFsk12.AEC_LineMenuFlag = False
        Me.GridofFsk12.AEC_LineNoFlag = False
        Me.GridofFsk12.AEC_RowCount = 0
        Me.GridofFsk12.AEC_SelectCellColor_Flg = False
        Me.GridofFsk12.AllowUserToAddRows = False
        Me.GridofFsk12.AllowUserToDeleteRows = False
        Me.GridofFsk12.AllowUserToResizeColumns = False
        Me.GridofFsk12.AllowUserToResizeRows = False
        Me.GridofFsk12.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk12.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofFsk12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk12.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridofFsk12.Location = New System.Drawing.Point(4, 22)
        Me.GridofFsk12.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk12.Name = "GridofFsk12"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk12.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofFsk12.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk12.RowTemplate.Height = 18
        Me.GridofFsk12.ShowCellToolTips = False
        Me.GridofFsk12.Size = New System.Drawing.Size(280, 164)
        Me.GridofFsk12.TabIndex = 9
        '
        'Pnl_gm0440
        '
        Me.Pnl_gm0440.Controls.Add(Me.Label148)
        Me.Pnl_gm0440.Controls.Add(Me.GridofFsk11)
        Me.Pnl_gm0440.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0440.Location = New System.Drawing.Point(304, 16)
        Me.Pnl_gm0440.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0440.Name = "Pnl_gm0440"
        Me.Pnl_gm0440.Size = New System.Drawing.Size(290, 192)
        Me.Pnl_gm0440.TabIndex = 1
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label148.Location = New System.Drawing.Point(5, 5)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(50, 15)
        Me.Label148.TabIndex = 10
        Me.Label148.Text = "2 列目"
        '
        'GridofFsk11
        '
        Me.GridofFsk11.AEC_Cell_Col_Flg = True
        Me.GridofFsk11.AEC_Cell_EditFlg = True
        Me.GridofFsk11.AEC_Cell_MAX_Value = 0R
        Me.GridofFsk11.AEC_Cell_MIN_Value = 0R
        Me.GridofFsk11.AEC_Cell_TxtEditFlg = True
        Me.GridofFsk11.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk11.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk11.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk11.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk11.AEC_EnterFlg = False
        Me.GridofFsk11.AEC_GridName = ""
        Me.GridofFsk11.AEC_Gyo_CFlg = False
        Me.GridofFsk11.AEC_Gyo_Nmax = 0
        Me.GridofFsk11.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk11.AEC_HelpMsgFlag = False
        Me.GridofFsk11.Aec_Img_Click_Flg = True
        Me.GridofFsk11.AEC_Img_Enb_Change = 0
        Me.GridofFsk11.AEC_KeyCmdDelFlg = False
        Me.GridofFsk11.AEC_LeaveEv_Flg = 0
        Me.GridofFsk11.AEC_LineMenuFlag = False
        Me.GridofFsk11.AEC_LineNoFlag = False
        Me.GridofFsk11.AEC_RowCount = 0
        Me.GridofFsk11.AEC_SelectCellColor_Flg = False
        Me.GridofFsk11.AllowUserToAddRows = False
        Me.GridofFsk11.AllowUserToDeleteRows = False
        Me.GridofFsk11.AllowUserToResizeColumns = False
        Me.GridofFsk11.AllowUserToResizeRows = False
        Me.GridofFsk11.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofFsk11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk11.DefaultCellStyle = DataGridViewCellStyle7
        Me.GridofFsk11.Location = New System.Drawing.Point(4, 22)
        Me.GridofFsk11.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk11.Name = "GridofFsk11"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk11.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridofFsk11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk11.RowTemplate.Height = 18
        Me.GridofFsk11.ShowCellToolTips = False
        Me.GridofFsk11.Size = New System.Drawing.Size(280, 164)
        Me.GridofFsk11.TabIndex = 9
        '
        'Pnl_gm0439
        '
        Me.Pnl_gm0439.Controls.Add(Me.Label149)
        Me.Pnl_gm0439.Controls.Add(Me.GridofFsk10)
        Me.Pnl_gm0439.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0439.Location = New System.Drawing.Point(11, 16)
        Me.Pnl_gm0439.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0439.Name = "Pnl_gm0439"
        Me.Pnl_gm0439.Size = New System.Drawing.Size(290, 192)
        Me.Pnl_gm0439.TabIndex = 0
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label149.Location = New System.Drawing.Point(5, 5)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(50, 15)
        Me.Label149.TabIndex = 10
        Me.Label149.Text = "1 列目"
        '
        'GridofFsk10
        '
        Me.GridofFsk10.AEC_Cell_Col_Flg = True
        Me.GridofFsk10.AEC_Cell_EditFlg = True
        Me.GridofFsk10.AEC_Cell_MAX_Value = 0R
        Me.GridofFsk10.AEC_Cell_MIN_Value = 0R
        Me.GridofFsk10.AEC_Cell_TxtEditFlg = True
        Me.GridofFsk10.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk10.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk10.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk10.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk10.AEC_EnterFlg = False
        Me.GridofFsk10.AEC_GridName = ""
        Me.GridofFsk10.AEC_Gyo_CFlg = False
        Me.GridofFsk10.AEC_Gyo_Nmax = 0
        Me.GridofFsk10.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk10.AEC_HelpMsgFlag = False
        Me.GridofFsk10.Aec_Img_Click_Flg = True
        Me.GridofFsk10.AEC_Img_Enb_Change = 0
        Me.GridofFsk10.AEC_KeyCmdDelFlg = False
        Me.GridofFsk10.AEC_LeaveEv_Flg = 0
        Me.GridofFsk10.AEC_LineMenuFlag = False
        Me.GridofFsk10.AEC_LineNoFlag = False
        Me.GridofFsk10.AEC_RowCount = 0
        Me.GridofFsk10.AEC_SelectCellColor_Flg = False
        Me.GridofFsk10.AllowUserToAddRows = False
        Me.GridofFsk10.AllowUserToDeleteRows = False
        Me.GridofFsk10.AllowUserToResizeColumns = False
        Me.GridofFsk10.AllowUserToResizeRows = False
        Me.GridofFsk10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofFsk10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk10.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridofFsk10.Location = New System.Drawing.Point(4, 22)
        Me.GridofFsk10.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk10.Name = "GridofFsk10"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk10.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofFsk10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk10.RowTemplate.Height = 18
        Me.GridofFsk10.ShowCellToolTips = False
        Me.GridofFsk10.Size = New System.Drawing.Size(280, 164)
        Me.GridofFsk10.TabIndex = 9
        '
        'Pnl_gm0404
        '
        Me.Pnl_gm0404.Controls.Add(Me.Label607)
        Me.Pnl_gm0404.Controls.Add(Me.Txt_gm0480)
        Me.Pnl_gm0404.Controls.Add(Me.Label609)
        Me.Pnl_gm0404.Controls.Add(Me.Txt_gm0482)
        Me.Pnl_gm0404.Controls.Add(Me.Label608)
        Me.Pnl_gm0404.Controls.Add(Me.Txt_gm0481)
        Me.Pnl_gm0404.Location = New System.Drawing.Point(20, 314)
        Me.Pnl_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0404.Name = "Pnl_gm0404"
        Me.Pnl_gm0404.Size = New System.Drawing.Size(327, 82)
        Me.Pnl_gm0404.TabIndex = 1
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label607.Location = New System.Drawing.Point(16, 9)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(193, 15)
        Me.Label607.TabIndex = 66
        Me.Label607.Text = "耐用年数                   （年）"
        '
        'Txt_gm0480
        '
        Me.Txt_gm0480.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0480.Location = New System.Drawing.Point(228, 4)
        Me.Txt_gm0480.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0480.Name = "Txt_gm0480"
        Me.Txt_gm0480.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0480.TabIndex = 0
        Me.Txt_gm0480.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label609.Location = New System.Drawing.Point(17, 56)
        Me.Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(82, 15)
        Me.Label609.TabIndex = 62
        Me.Label609.Text = "電気防食率"
        '
        'Txt_gm0482
        '
        Me.Txt_gm0482.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0482.Location = New System.Drawing.Point(228, 52)
        Me.Txt_gm0482.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0482.Name = "Txt_gm0482"
        Me.Txt_gm0482.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0482.TabIndex = 2
        Me.Txt_gm0482.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label608.Location = New System.Drawing.Point(16, 32)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(193, 15)
        Me.Label608.TabIndex = 64
        Me.Label608.Text = "電気防食有効年数       （年）"
        '
        'Txt_gm0481
        '
        Me.Txt_gm0481.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0481.Location = New System.Drawing.Point(228, 28)
        Me.Txt_gm0481.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0481.Name = "Txt_gm0481"
        Me.Txt_gm0481.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0481.TabIndex = 1
        Me.Txt_gm0481.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 860)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1183, 22)
        Me.StatusStrip1.TabIndex = 25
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
        Me.tssl2.Size = New System.Drawing.Size(1044, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTabKui
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1183, 882)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C004)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabKui"
        Me.Text = "杭寸法"
        Me.Tab_C004.ResumeLayout(False)
        Me.Tab_P040.ResumeLayout(False)
        Me.Gpb_gm0403.ResumeLayout(False)
        Me.Gpb_gm0403.PerformLayout()
        Me.Gpb_gm0401.ResumeLayout(False)
        Me.Gpb_gm0401.PerformLayout()
        Me.Gpb_gm0400.ResumeLayout(False)
        Me.Pnl_gm0402.ResumeLayout(False)
        Me.Pnl_gm0402.PerformLayout()
        Me.Pnl_gm0403.ResumeLayout(False)
        Me.Pnl_gm0403.PerformLayout()
        Me.Pnl_gm0406.ResumeLayout(False)
        Me.Pnl_gm0406.PerformLayout()
        Me.Pnl_gm0405.ResumeLayout(False)
        Me.Pnl_gm0420.ResumeLayout(False)
        Me.Pnl_gm0420.PerformLayout()
        Me.Pnl_gm0410.ResumeLayout(False)
        Me.Pnl_gm0410.PerformLayout()
        Me.Pnl_gm0416.ResumeLayout(False)
        Me.Pnl_gm0416.PerformLayout()
        Me.Pnl_gm0414.ResumeLayout(False)
        Me.Pnl_gm0414.PerformLayout()
        Me.Pnl_gm0418.ResumeLayout(False)
        Me.Pnl_gm0418.PerformLayout()
        Me.Pnl_gm0421.ResumeLayout(False)
        Me.Pnl_gm0421.PerformLayout()
        Me.Pnl_gm0411.ResumeLayout(False)
        Me.Pnl_gm0411.PerformLayout()
        Me.Pnl_gm0417.ResumeLayout(False)
        Me.Pnl_gm0417.PerformLayout()
        Me.Pnl_gm0419.ResumeLayout(False)
        Me.Pnl_gm0419.PerformLayout()
        Me.Pnl_gm0413.ResumeLayout(False)
        Me.Pnl_gm0413.PerformLayout()
        Me.Pnl_gm0415.ResumeLayout(False)
        Me.Pnl_gm0415.PerformLayout()
        Me.Pnl_gm0412.ResumeLayout(False)
        Me.Pnl_gm0412.PerformLayout()
        Me.Pnl_gm0400.ResumeLayout(False)
        Me.Pnl_gm0400.PerformLayout()
        Me.Pnl_gm0401.ResumeLayout(False)
        Me.Pnl_gm0401.PerformLayout()
        Me.Gpb_gm0402.ResumeLayout(False)
        Me.Gpb_gm0402.PerformLayout()
        CType(Me.Pic_gm0400, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0032.ResumeLayout(False)
        Me.Tab_P041.ResumeLayout(False)
        Me.Gpb_gm0404.ResumeLayout(False)
        Me.Pnl_gm0441.ResumeLayout(False)
        Me.Pnl_gm0441.PerformLayout()
        CType(Me.GridofFsk12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0440.ResumeLayout(False)
        Me.Pnl_gm0440.PerformLayout()
        CType(Me.GridofFsk11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0439.ResumeLayout(False)
        Me.Pnl_gm0439.PerformLayout()
        CType(Me.GridofFsk10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0404.ResumeLayout(False)
        Me.Pnl_gm0404.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
