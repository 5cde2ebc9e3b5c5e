Partial Class frmTabGnk
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C008 = New System.Windows.Forms.TabControl()
        Me.Tab_P080 = New System.Windows.Forms.TabPage()
        Me.Bt_Help100 = New System.Windows.Forms.Button()
        Me.Gpb_gm1050 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm1054 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm1022 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm1053 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm1020 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm1021 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm1052 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm1010 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm1011 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm1051 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm1000 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm1001 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm1012 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm1005 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm1040 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1039 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1038 = New System.Windows.Forms.TextBox()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Pnl_gm1006 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0822 = New System.Windows.Forms.Label()
        Me.Lbl_gm0823 = New System.Windows.Forms.Label()
        Me.Lbl_gm0821 = New System.Windows.Forms.Label()
        Me.Lbl_gm0820 = New System.Windows.Forms.Label()
        Me.Lbl_gm0817 = New System.Windows.Forms.Label()
        Me.Gpb_gm1001 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm1015 = New System.Windows.Forms.Label()
        Me.Lbl_gm1014 = New System.Windows.Forms.Label()
        Me.Txt_gm1029 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1032 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1033 = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Txt_gm1031 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1030 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1028 = New System.Windows.Forms.TextBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Txt_gm1027 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1026 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm1000 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm1011 = New System.Windows.Forms.Label()
        Me.Lbl_gm1010 = New System.Windows.Forms.Label()
        Me.Pnl_gm1002 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0802 = New System.Windows.Forms.Label()
        Me.Txt_gm1003 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1007 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1011 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1015 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1019 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm1001 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0801 = New System.Windows.Forms.Label()
        Me.Txt_gm1002 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1006 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1010 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1014 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1018 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm1000 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0800 = New System.Windows.Forms.Label()
        Me.Txt_gm1000 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1001 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1004 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1005 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1008 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1009 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1012 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1013 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1016 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1017 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0816 = New System.Windows.Forms.Label()
        Me.Lbl_gm0815 = New System.Windows.Forms.Label()
        Me.Lbl_gm0814 = New System.Windows.Forms.Label()
        Me.Lbl_gm0813 = New System.Windows.Forms.Label()
        Me.Lbl_gm0812 = New System.Windows.Forms.Label()
        Me.Lbl_gm0811 = New System.Windows.Forms.Label()
        Me.Lbl_gm0810 = New System.Windows.Forms.Label()
        Me.Gpb_gm1004 = New System.Windows.Forms.GroupBox()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Txt_gm0902 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0905 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0903 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0904 = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Gpb_gm1003 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm1013 = New System.Windows.Forms.Label()
        Me.Lbl_gm1012 = New System.Windows.Forms.Label()
        Me.Pnl_gm1005 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0832 = New System.Windows.Forms.Label()
        Me.Txt_gm1022 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1025 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm1004 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0831 = New System.Windows.Forms.Label()
        Me.Txt_gm1021 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1024 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm1003 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0830 = New System.Windows.Forms.Label()
        Me.Txt_gm1020 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1023 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0806 = New System.Windows.Forms.Label()
        Me.Lbl_gm0805 = New System.Windows.Forms.Label()
        Me.Gpb_gm1002 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm1017 = New System.Windows.Forms.Label()
        Me.Lbl_gm1016 = New System.Windows.Forms.Label()
        Me.Txt_gm1037 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1036 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1035 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1034 = New System.Windows.Forms.TextBox()
        Me.Tab_P081 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm1011 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm1009 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm1008 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm1010 = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Lbl_gd0800 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Lbl_gm1003 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Lbl_gm1002 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Lbl_gd0801 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Lbl_gm1001 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Lbl_gd0802 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Lbl_gm1000 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Lbl_gd0803 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Lbl_gd0804 = New System.Windows.Forms.Label()
        Me.Bt_Help101 = New System.Windows.Forms.Button()
        Me.Gpb_gm1010 = New System.Windows.Forms.GroupBox()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Label580 = New System.Windows.Forms.Label()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.Txt_gm1053 = New System.Windows.Forms.TextBox()
        Me.Label577 = New System.Windows.Forms.Label()
        Me.Txt_gm1052 = New System.Windows.Forms.TextBox()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Label581 = New System.Windows.Forms.Label()
        Me.Txt_gm1051 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1050 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm1020 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm1020 = New System.Windows.Forms.Panel()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.Txt_gm1054 = New System.Windows.Forms.TextBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Opt_gm1011 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm1010 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm1023 = New System.Windows.Forms.GroupBox()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Label557 = New System.Windows.Forms.Label()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.Txt_gm1066 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm1026 = New System.Windows.Forms.GroupBox()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.Label559 = New System.Windows.Forms.Label()
        Me.Label560 = New System.Windows.Forms.Label()
        Me.Label561 = New System.Windows.Forms.Label()
        Me.Txt_gm1065 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1064 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1063 = New System.Windows.Forms.TextBox()
        Me.Opt_gm1007 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm1006 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm1025 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm1005 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm1004 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm1024 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm1003 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm1002 = New System.Windows.Forms.RadioButton()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.Txt_gm1062 = New System.Windows.Forms.TextBox()
        Me.Label563 = New System.Windows.Forms.Label()
        Me.Txt_gm1061 = New System.Windows.Forms.TextBox()
        Me.Label564 = New System.Windows.Forms.Label()
        Me.Txt_gm1060 = New System.Windows.Forms.TextBox()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Gpb_gm1022 = New System.Windows.Forms.GroupBox()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.Label587 = New System.Windows.Forms.Label()
        Me.Label586 = New System.Windows.Forms.Label()
        Me.Label585 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.Label568 = New System.Windows.Forms.Label()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.Txt_gm1055 = New System.Windows.Forms.TextBox()
        Me.Label570 = New System.Windows.Forms.Label()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.Txt_gm1059 = New System.Windows.Forms.TextBox()
        Me.Label572 = New System.Windows.Forms.Label()
        Me.Label573 = New System.Windows.Forms.Label()
        Me.Label574 = New System.Windows.Forms.Label()
        Me.Label575 = New System.Windows.Forms.Label()
        Me.Txt_gm1056 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1057 = New System.Windows.Forms.TextBox()
        Me.Txt_gm1058 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm1021 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm1001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm1000 = New System.Windows.Forms.RadioButton()
        Me.GridofWsg0 = New VELNONIA.GARDENIA_GRID()
        Me.GridofWsg2 = New VELNONIA.GARDENIA_GRID()
        Me.GridofWsg1 = New VELNONIA.GARDENIA_GRID()
        Me.Tab_P082 = New System.Windows.Forms.TabPage()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Txt_gm1072 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm1040 = New System.Windows.Forms.GroupBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Txt_gm1073 = New System.Windows.Forms.TextBox()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Txt_gm1071 = New System.Windows.Forms.TextBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Txt_gm1070 = New System.Windows.Forms.TextBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Bt_Help102 = New System.Windows.Forms.Button()
        Me.Gpb_gm1041 = New System.Windows.Forms.GroupBox()
        Me.GridofWhg2 = New VELNONIA.GARDENIA_GRID()
        Me.GridofWhg1 = New VELNONIA.GARDENIA_GRID()
        Me.GridofWhg0 = New VELNONIA.GARDENIA_GRID()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C008.SuspendLayout()
        Me.Tab_P080.SuspendLayout()
        Me.Gpb_gm1050.SuspendLayout()
        Me.Gpb_gm1054.SuspendLayout()
        Me.Gpb_gm1053.SuspendLayout()
        Me.Gpb_gm1052.SuspendLayout()
        Me.Gpb_gm1051.SuspendLayout()
        Me.Gpb_gm1005.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Pnl_gm1006.SuspendLayout()
        Me.Gpb_gm1001.SuspendLayout()
        Me.Gpb_gm1000.SuspendLayout()
        Me.Pnl_gm1002.SuspendLayout()
        Me.Pnl_gm1001.SuspendLayout()
        Me.Pnl_gm1000.SuspendLayout()
        Me.Gpb_gm1004.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Gpb_gm1003.SuspendLayout()
        Me.Pnl_gm1005.SuspendLayout()
        Me.Pnl_gm1004.SuspendLayout()
        Me.Pnl_gm1003.SuspendLayout()
        Me.Gpb_gm1002.SuspendLayout()
        Me.Tab_P081.SuspendLayout()
        Me.Gpb_gm1011.SuspendLayout()
        Me.Pnl_gm1010.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Gpb_gm1010.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Gpb_gm1020.SuspendLayout()
        Me.Pnl_gm1020.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Gpb_gm1023.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Gpb_gm1026.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Gpb_gm1025.SuspendLayout()
        Me.Gpb_gm1024.SuspendLayout()
        Me.Gpb_gm1022.SuspendLayout()
        Me.Gpb_gm1021.SuspendLayout()
        CType(Me.GridofWsg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofWsg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofWsg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P082.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Gpb_gm1040.SuspendLayout()
        CType(Me.GridofWhg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofWhg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofWhg0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        'Tab_C008
        Me.Tab_C008.Controls.Add(Me.Tab_P080)
        Me.Tab_C008.Controls.Add(Me.Tab_P081)
        Me.Tab_C008.Controls.Add(Me.Tab_P082)
        Me.Tab_C008.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C008.Location = New System.Drawing.Point(52, 68)
        Me.Tab_C008.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C008.Name = "Tab_C008"
        Me.Tab_C008.SelectedIndex = 0
        Me.Tab_C008.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C008.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C008.TabIndex = 21
        'Tab_P080
        Me.Tab_P080.Controls.Add(Me.Bt_Help100)
        Me.Tab_P080.Controls.Add(Me.Gpb_gm1050)
        Me.Tab_P080.Controls.Add(Me.Gpb_gm1005)
        Me.Tab_P080.Controls.Add(Me.Panel88)
        Me.Tab_P080.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P080.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P080.Name = "Tab_P080"
        Me.Tab_P080.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P080.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P080.TabIndex = 0
        Me.Tab_P080.Text = "部分係数・検討項目"
        Me.Tab_P080.UseVisualStyleBackColor = True
        'Bt_Help100
        Me.Bt_Help100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help100.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help100.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help100.Name = "Bt_Help100"
        Me.Bt_Help100.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help100.TabIndex = 13
        Me.Bt_Help100.Text = "ヘルプ"
        Me.Bt_Help100.UseVisualStyleBackColor = True
        'Gpb_gm1050
        Me.Gpb_gm1050.Controls.Add(Me.Gpb_gm1054)
        Me.Gpb_gm1050.Controls.Add(Me.Gpb_gm1053)
        Me.Gpb_gm1050.Controls.Add(Me.Gpb_gm1052)
        Me.Gpb_gm1050.Controls.Add(Me.Gpb_gm1051)
        Me.Gpb_gm1050.Controls.Add(Me.Chk_gm1012)
        Me.Gpb_gm1050.Location = New System.Drawing.Point(28, 12)
        Me.Gpb_gm1050.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1050.Name = "Gpb_gm1050"
        Me.Gpb_gm1050.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1050.Size = New System.Drawing.Size(662, 160)
        Me.Gpb_gm1050.TabIndex = 0
        Me.Gpb_gm1050.TabStop = False
        Me.Gpb_gm1050.Text = "検討項目"
        'Gpb_gm1054
        Me.Gpb_gm1054.Controls.Add(Me.Chk_gm1022)
        Me.Gpb_gm1054.Location = New System.Drawing.Point(440, 101)
        Me.Gpb_gm1054.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1054.Name = "Gpb_gm1054"
        Me.Gpb_gm1054.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1054.Size = New System.Drawing.Size(209, 50)
        Me.Gpb_gm1054.TabIndex = 14
        Me.Gpb_gm1054.TabStop = False
        Me.Gpb_gm1054.Text = "杭-安全性(疲労破壊)"
        'Chk_gm1022
        Me.Chk_gm1022.AutoSize = True
        Me.Chk_gm1022.Location = New System.Drawing.Point(27, 21)
        Me.Chk_gm1022.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1022.Name = "Chk_gm1022"
        Me.Chk_gm1022.Size = New System.Drawing.Size(143, 19)
        Me.Chk_gm1022.TabIndex = 3
        Me.Chk_gm1022.Text = "継手溶接部の検討"
        Me.Chk_gm1022.UseVisualStyleBackColor = True
        'Gpb_gm1053
        Me.Gpb_gm1053.Controls.Add(Me.Chk_gm1020)
        Me.Gpb_gm1053.Controls.Add(Me.Chk_gm1021)
        Me.Gpb_gm1053.Location = New System.Drawing.Point(440, 22)
        Me.Gpb_gm1053.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1053.Name = "Gpb_gm1053"
        Me.Gpb_gm1053.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1053.Size = New System.Drawing.Size(209, 74)
        Me.Gpb_gm1053.TabIndex = 2
        Me.Gpb_gm1053.TabStop = False
        Me.Gpb_gm1053.Text = "カーテン版-安全性(疲労破壊)"
        'Chk_gm1020
        Me.Chk_gm1020.AutoSize = True
        Me.Chk_gm1020.Location = New System.Drawing.Point(21, 21)
        Me.Chk_gm1020.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1020.Name = "Chk_gm1020"
        Me.Chk_gm1020.Size = New System.Drawing.Size(134, 19)
        Me.Chk_gm1020.TabIndex = 0
        Me.Chk_gm1020.Text = "曲げに対する検討"
        Me.Chk_gm1020.UseVisualStyleBackColor = True
        'Chk_gm1021
        Me.Chk_gm1021.AutoSize = True
        Me.Chk_gm1021.Location = New System.Drawing.Point(21, 44)
        Me.Chk_gm1021.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1021.Name = "Chk_gm1021"
        Me.Chk_gm1021.Size = New System.Drawing.Size(147, 19)
        Me.Chk_gm1021.TabIndex = 1
        Me.Chk_gm1021.Text = "せん断に対する検討"
        Me.Chk_gm1021.UseVisualStyleBackColor = True
        'Gpb_gm1052
        Me.Gpb_gm1052.Controls.Add(Me.Chk_gm1010)
        Me.Gpb_gm1052.Controls.Add(Me.Chk_gm1011)
        Me.Gpb_gm1052.Location = New System.Drawing.Point(226, 22)
        Me.Gpb_gm1052.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1052.Name = "Gpb_gm1052"
        Me.Gpb_gm1052.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1052.Size = New System.Drawing.Size(209, 74)
        Me.Gpb_gm1052.TabIndex = 1
        Me.Gpb_gm1052.TabStop = False
        Me.Gpb_gm1052.Text = "カーテン版-使用性"
        'Chk_gm1010
        Me.Chk_gm1010.AutoSize = True
        Me.Chk_gm1010.Location = New System.Drawing.Point(21, 21)
        Me.Chk_gm1010.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1010.Name = "Chk_gm1010"
        Me.Chk_gm1010.Size = New System.Drawing.Size(186, 19)
        Me.Chk_gm1010.TabIndex = 0
        Me.Chk_gm1010.Text = "曲げひび割れに対する検討"
        Me.Chk_gm1010.UseVisualStyleBackColor = True
        'Chk_gm1011
        Me.Chk_gm1011.AutoSize = True
        Me.Chk_gm1011.Location = New System.Drawing.Point(21, 44)
        Me.Chk_gm1011.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1011.Name = "Chk_gm1011"
        Me.Chk_gm1011.Size = New System.Drawing.Size(147, 19)
        Me.Chk_gm1011.TabIndex = 1
        Me.Chk_gm1011.Text = "せん断に対する検討"
        Me.Chk_gm1011.UseVisualStyleBackColor = True
        'Gpb_gm1051
        Me.Gpb_gm1051.Controls.Add(Me.Chk_gm1000)
        Me.Gpb_gm1051.Controls.Add(Me.Chk_gm1001)
        Me.Gpb_gm1051.Location = New System.Drawing.Point(12, 22)
        Me.Gpb_gm1051.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1051.Name = "Gpb_gm1051"
        Me.Gpb_gm1051.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1051.Size = New System.Drawing.Size(209, 74)
        Me.Gpb_gm1051.TabIndex = 0
        Me.Gpb_gm1051.TabStop = False
        Me.Gpb_gm1051.Text = "カーテン版-安全性(断面破壊)"
        'Chk_gm1000
        Me.Chk_gm1000.AutoSize = True
        Me.Chk_gm1000.Location = New System.Drawing.Point(21, 21)
        Me.Chk_gm1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1000.Name = "Chk_gm1000"
        Me.Chk_gm1000.Size = New System.Drawing.Size(134, 19)
        Me.Chk_gm1000.TabIndex = 0
        Me.Chk_gm1000.Text = "曲げに対する検討"
        Me.Chk_gm1000.UseVisualStyleBackColor = True
        'Chk_gm1001
        Me.Chk_gm1001.AutoSize = True
        Me.Chk_gm1001.Location = New System.Drawing.Point(21, 44)
        Me.Chk_gm1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1001.Name = "Chk_gm1001"
        Me.Chk_gm1001.Size = New System.Drawing.Size(147, 19)
        Me.Chk_gm1001.TabIndex = 1
        Me.Chk_gm1001.Text = "せん断に対する検討"
        Me.Chk_gm1001.UseVisualStyleBackColor = True
        'Chk_gm1012
        Me.Chk_gm1012.AutoSize = True
        Me.Chk_gm1012.Location = New System.Drawing.Point(213, 119)
        Me.Chk_gm1012.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm1012.Name = "Chk_gm1012"
        Me.Chk_gm1012.Size = New System.Drawing.Size(215, 19)
        Me.Chk_gm1012.TabIndex = 2
        Me.Chk_gm1012.Text = "塩化物イオン濃度に対する検討"
        Me.Chk_gm1012.UseVisualStyleBackColor = True
        Me.Chk_gm1012.Visible = False
        'Gpb_gm1005
        Me.Gpb_gm1005.Controls.Add(Me.Txt_gm1040)
        Me.Gpb_gm1005.Controls.Add(Me.Txt_gm1039)
        Me.Gpb_gm1005.Controls.Add(Me.Txt_gm1038)
        Me.Gpb_gm1005.Controls.Add(Me.Label318)
        Me.Gpb_gm1005.Controls.Add(Me.Label317)
        Me.Gpb_gm1005.Controls.Add(Me.Label316)
        Me.Gpb_gm1005.Location = New System.Drawing.Point(701, 71)
        Me.Gpb_gm1005.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1005.Name = "Gpb_gm1005"
        Me.Gpb_gm1005.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1005.Size = New System.Drawing.Size(206, 101)
        Me.Gpb_gm1005.TabIndex = 2
        Me.Gpb_gm1005.TabStop = False
        Me.Gpb_gm1005.Text = "スタッド"
        'Txt_gm1040
        Me.Txt_gm1040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1040.Location = New System.Drawing.Point(117, 68)
        Me.Txt_gm1040.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1040.Name = "Txt_gm1040"
        Me.Txt_gm1040.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1040.TabIndex = 2
        'Txt_gm1039
        Me.Txt_gm1039.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1039.Location = New System.Drawing.Point(117, 44)
        Me.Txt_gm1039.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1039.Name = "Txt_gm1039"
        Me.Txt_gm1039.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1039.TabIndex = 1
        'Txt_gm1038
        Me.Txt_gm1038.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1038.Location = New System.Drawing.Point(117, 20)
        Me.Txt_gm1038.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1038.Name = "Txt_gm1038"
        Me.Txt_gm1038.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1038.TabIndex = 0
        'Label318
        Me.Label318.AutoSize = True
        Me.Label318.Location = New System.Drawing.Point(12, 71)
        Me.Label318.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(67, 15)
        Me.Label318.TabIndex = 26
        Me.Label318.Text = "材料係数"
        'Label317
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(12, 48)
        Me.Label317.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(67, 15)
        Me.Label317.TabIndex = 25
        Me.Label317.Text = "部材係数"
        'Label316
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(11, 24)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(97, 15)
        Me.Label316.TabIndex = 24
        Me.Label316.Text = "構造解析係数"
        'Panel88
        Me.Panel88.Controls.Add(Me.Pnl_gm1006)
        Me.Panel88.Controls.Add(Me.Gpb_gm1001)
        Me.Panel88.Controls.Add(Me.Gpb_gm1000)
        Me.Panel88.Controls.Add(Me.Gpb_gm1004)
        Me.Panel88.Controls.Add(Me.Gpb_gm1003)
        Me.Panel88.Controls.Add(Me.Gpb_gm1002)
        Me.Panel88.Location = New System.Drawing.Point(14, 180)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(903, 345)
        Me.Panel88.TabIndex = 1
        'Pnl_gm1006
        Me.Pnl_gm1006.Controls.Add(Me.Lbl_gm0822)
        Me.Pnl_gm1006.Controls.Add(Me.Lbl_gm0823)
        Me.Pnl_gm1006.Controls.Add(Me.Lbl_gm0821)
        Me.Pnl_gm1006.Controls.Add(Me.Lbl_gm0820)
        Me.Pnl_gm1006.Controls.Add(Me.Lbl_gm0817)
        Me.Pnl_gm1006.Location = New System.Drawing.Point(464, 8)
        Me.Pnl_gm1006.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1006.Name = "Pnl_gm1006"
        Me.Pnl_gm1006.Size = New System.Drawing.Size(429, 48)
        Me.Pnl_gm1006.TabIndex = 52
        'Lbl_gm0822
        Me.Lbl_gm0822.AutoSize = True
        Me.Lbl_gm0822.Location = New System.Drawing.Point(271, 31)
        Me.Lbl_gm0822.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0822.Name = "Lbl_gm0822"
        Me.Lbl_gm0822.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0822.TabIndex = 22
        Me.Lbl_gm0822.Text = "使用性"
        'Lbl_gm0823
        Me.Lbl_gm0823.AutoEllipsis = True
        Me.Lbl_gm0823.AutoSize = True
        Me.Lbl_gm0823.Location = New System.Drawing.Point(344, 31)
        Me.Lbl_gm0823.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0823.Name = "Lbl_gm0823"
        Me.Lbl_gm0823.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0823.TabIndex = 33
        Me.Lbl_gm0823.Text = "疲労破壊"
        'Lbl_gm0821
        Me.Lbl_gm0821.AutoSize = True
        Me.Lbl_gm0821.Location = New System.Drawing.Point(184, 31)
        Me.Lbl_gm0821.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0821.Name = "Lbl_gm0821"
        Me.Lbl_gm0821.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0821.TabIndex = 32
        Me.Lbl_gm0821.Text = "L1地震動"
        'Lbl_gm0820
        Me.Lbl_gm0820.AutoSize = True
        Me.Lbl_gm0820.Location = New System.Drawing.Point(92, 31)
        Me.Lbl_gm0820.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0820.Name = "Lbl_gm0820"
        Me.Lbl_gm0820.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0820.TabIndex = 20
        Me.Lbl_gm0820.Text = "波圧作用時"
        'Lbl_gm0817
        Me.Lbl_gm0817.AutoSize = True
        Me.Lbl_gm0817.Location = New System.Drawing.Point(144, 9)
        Me.Lbl_gm0817.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0817.Name = "Lbl_gm0817"
        Me.Lbl_gm0817.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0817.TabIndex = 51
        Me.Lbl_gm0817.Text = "断面破壊"
        'Gpb_gm1001
        Me.Gpb_gm1001.Controls.Add(Me.Lbl_gm1015)
        Me.Gpb_gm1001.Controls.Add(Me.Lbl_gm1014)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1029)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1032)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1033)
        Me.Gpb_gm1001.Controls.Add(Me.Label197)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1031)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1030)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1028)
        Me.Gpb_gm1001.Controls.Add(Me.Label194)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1027)
        Me.Gpb_gm1001.Controls.Add(Me.Txt_gm1026)
        Me.Gpb_gm1001.Location = New System.Drawing.Point(464, 55)
        Me.Gpb_gm1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1001.Name = "Gpb_gm1001"
        Me.Gpb_gm1001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1001.Size = New System.Drawing.Size(429, 72)
        Me.Gpb_gm1001.TabIndex = 2
        Me.Gpb_gm1001.TabStop = False
        Me.Gpb_gm1001.Text = "部材係数"
        'Lbl_gm1015
        Me.Lbl_gm1015.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1015.Location = New System.Drawing.Point(85, 7)
        Me.Lbl_gm1015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1015.Name = "Lbl_gm1015"
        Me.Lbl_gm1015.Size = New System.Drawing.Size(8, 12)
        Me.Lbl_gm1015.TabIndex = 54
        Me.Lbl_gm1015.Text = "b"
        'Lbl_gm1014
        Me.Lbl_gm1014.AutoSize = True
        Me.Lbl_gm1014.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_gm1014.Location = New System.Drawing.Point(70, -1)
        Me.Lbl_gm1014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1014.Name = "Lbl_gm1014"
        Me.Lbl_gm1014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1014.TabIndex = 53
        Me.Lbl_gm1014.Text = "γ"
        'Txt_gm1029
        Me.Txt_gm1029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1029.Location = New System.Drawing.Point(341, 17)
        Me.Txt_gm1029.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1029.Name = "Txt_gm1029"
        Me.Txt_gm1029.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1029.TabIndex = 3
        'Txt_gm1032
        Me.Txt_gm1032.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1032.Location = New System.Drawing.Point(260, 43)
        Me.Txt_gm1032.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1032.Name = "Txt_gm1032"
        Me.Txt_gm1032.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1032.TabIndex = 6
        'Txt_gm1033
        Me.Txt_gm1033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1033.Location = New System.Drawing.Point(341, 43)
        Me.Txt_gm1033.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1033.Name = "Txt_gm1033"
        Me.Txt_gm1033.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1033.TabIndex = 7
        'Label197
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(12, 47)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(77, 15)
        Me.Label197.TabIndex = 27
        Me.Label197.Text = "せん断耐力"
        'Txt_gm1031
        Me.Txt_gm1031.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1031.Location = New System.Drawing.Point(179, 43)
        Me.Txt_gm1031.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1031.Name = "Txt_gm1031"
        Me.Txt_gm1031.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1031.TabIndex = 5
        'Txt_gm1030
        Me.Txt_gm1030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1030.Location = New System.Drawing.Point(97, 43)
        Me.Txt_gm1030.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1030.Name = "Txt_gm1030"
        Me.Txt_gm1030.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1030.TabIndex = 4
        'Txt_gm1028
        Me.Txt_gm1028.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1028.Location = New System.Drawing.Point(260, 17)
        Me.Txt_gm1028.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1028.Name = "Txt_gm1028"
        Me.Txt_gm1028.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1028.TabIndex = 2
        'Label194
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(12, 21)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(64, 15)
        Me.Label194.TabIndex = 23
        Me.Label194.Text = "曲げ耐力"
        'Txt_gm1027
        Me.Txt_gm1027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1027.Location = New System.Drawing.Point(179, 17)
        Me.Txt_gm1027.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1027.Name = "Txt_gm1027"
        Me.Txt_gm1027.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1027.TabIndex = 1
        'Txt_gm1026
        Me.Txt_gm1026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1026.Location = New System.Drawing.Point(97, 17)
        Me.Txt_gm1026.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1026.Name = "Txt_gm1026"
        Me.Txt_gm1026.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1026.TabIndex = 0
        'Gpb_gm1000
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm1011)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm1010)
        Me.Gpb_gm1000.Controls.Add(Me.Pnl_gm1002)
        Me.Gpb_gm1000.Controls.Add(Me.Pnl_gm1001)
        Me.Gpb_gm1000.Controls.Add(Me.Pnl_gm1000)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0816)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0815)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0814)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0813)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0812)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0811)
        Me.Gpb_gm1000.Controls.Add(Me.Lbl_gm0810)
        Me.Gpb_gm1000.Location = New System.Drawing.Point(15, 6)
        Me.Gpb_gm1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1000.Name = "Gpb_gm1000"
        Me.Gpb_gm1000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1000.Size = New System.Drawing.Size(440, 178)
        Me.Gpb_gm1000.TabIndex = 0
        Me.Gpb_gm1000.TabStop = False
        Me.Gpb_gm1000.Text = "荷重係数"
        'Lbl_gm1011
        Me.Lbl_gm1011.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1011.Location = New System.Drawing.Point(91, 6)
        Me.Lbl_gm1011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1011.Name = "Lbl_gm1011"
        Me.Lbl_gm1011.Size = New System.Drawing.Size(8, 12)
        Me.Lbl_gm1011.TabIndex = 52
        Me.Lbl_gm1011.Text = "f"
        'Lbl_gm1010
        Me.Lbl_gm1010.AutoSize = True
        Me.Lbl_gm1010.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_gm1010.Location = New System.Drawing.Point(74, -1)
        Me.Lbl_gm1010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1010.Name = "Lbl_gm1010"
        Me.Lbl_gm1010.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1010.TabIndex = 51
        Me.Lbl_gm1010.Text = "γ"
        'Pnl_gm1002
        Me.Pnl_gm1002.Controls.Add(Me.Lbl_gm0802)
        Me.Pnl_gm1002.Controls.Add(Me.Txt_gm1003)
        Me.Pnl_gm1002.Controls.Add(Me.Txt_gm1007)
        Me.Pnl_gm1002.Controls.Add(Me.Txt_gm1011)
        Me.Pnl_gm1002.Controls.Add(Me.Txt_gm1015)
        Me.Pnl_gm1002.Controls.Add(Me.Txt_gm1019)
        Me.Pnl_gm1002.Location = New System.Drawing.Point(347, 18)
        Me.Pnl_gm1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1002.Name = "Pnl_gm1002"
        Me.Pnl_gm1002.Size = New System.Drawing.Size(85, 151)
        Me.Pnl_gm1002.TabIndex = 2
        'Lbl_gm0802
        Me.Lbl_gm0802.AutoSize = True
        Me.Lbl_gm0802.Location = New System.Drawing.Point(7, 2)
        Me.Lbl_gm0802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0802.Name = "Lbl_gm0802"
        Me.Lbl_gm0802.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0802.TabIndex = 16
        Me.Lbl_gm0802.Text = "疲労破壊"
        'Txt_gm1003
        Me.Txt_gm1003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1003.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm1003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1003.Name = "Txt_gm1003"
        Me.Txt_gm1003.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1003.TabIndex = 3
        'Txt_gm1007
        Me.Txt_gm1007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1007.Location = New System.Drawing.Point(3, 45)
        Me.Txt_gm1007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1007.Name = "Txt_gm1007"
        Me.Txt_gm1007.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1007.TabIndex = 7
        'Txt_gm1011
        Me.Txt_gm1011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1011.Location = New System.Drawing.Point(3, 69)
        Me.Txt_gm1011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1011.Name = "Txt_gm1011"
        Me.Txt_gm1011.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1011.TabIndex = 11
        'Txt_gm1015
        Me.Txt_gm1015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1015.Location = New System.Drawing.Point(3, 93)
        Me.Txt_gm1015.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1015.Name = "Txt_gm1015"
        Me.Txt_gm1015.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1015.TabIndex = 15
        'Txt_gm1019
        Me.Txt_gm1019.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1019.Location = New System.Drawing.Point(3, 117)
        Me.Txt_gm1019.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1019.Name = "Txt_gm1019"
        Me.Txt_gm1019.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1019.TabIndex = 19
        'Pnl_gm1001
        Me.Pnl_gm1001.Controls.Add(Me.Lbl_gm0801)
        Me.Pnl_gm1001.Controls.Add(Me.Txt_gm1002)
        Me.Pnl_gm1001.Controls.Add(Me.Txt_gm1006)
        Me.Pnl_gm1001.Controls.Add(Me.Txt_gm1010)
        Me.Pnl_gm1001.Controls.Add(Me.Txt_gm1014)
        Me.Pnl_gm1001.Controls.Add(Me.Txt_gm1018)
        Me.Pnl_gm1001.Location = New System.Drawing.Point(262, 18)
        Me.Pnl_gm1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1001.Name = "Pnl_gm1001"
        Me.Pnl_gm1001.Size = New System.Drawing.Size(85, 151)
        Me.Pnl_gm1001.TabIndex = 1
        'Lbl_gm0801
        Me.Lbl_gm0801.AutoSize = True
        Me.Lbl_gm0801.Location = New System.Drawing.Point(7, 2)
        Me.Lbl_gm0801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0801.Name = "Lbl_gm0801"
        Me.Lbl_gm0801.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0801.TabIndex = 16
        Me.Lbl_gm0801.Text = "使用性"
        'Txt_gm1002
        Me.Txt_gm1002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1002.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1002.Name = "Txt_gm1002"
        Me.Txt_gm1002.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1002.TabIndex = 2
        'Txt_gm1006
        Me.Txt_gm1006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1006.Location = New System.Drawing.Point(3, 45)
        Me.Txt_gm1006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1006.Name = "Txt_gm1006"
        Me.Txt_gm1006.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1006.TabIndex = 6
        'Txt_gm1010
        Me.Txt_gm1010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1010.Location = New System.Drawing.Point(3, 69)
        Me.Txt_gm1010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1010.Name = "Txt_gm1010"
        Me.Txt_gm1010.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1010.TabIndex = 10
        'Txt_gm1014
        Me.Txt_gm1014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1014.Location = New System.Drawing.Point(3, 93)
        Me.Txt_gm1014.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1014.Name = "Txt_gm1014"
        Me.Txt_gm1014.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1014.TabIndex = 14
        'Txt_gm1018
        Me.Txt_gm1018.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1018.Location = New System.Drawing.Point(3, 117)
        Me.Txt_gm1018.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1018.Name = "Txt_gm1018"
        Me.Txt_gm1018.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1018.TabIndex = 18
        'Pnl_gm1000
        Me.Pnl_gm1000.Controls.Add(Me.Lbl_gm0800)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1000)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1001)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1004)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1005)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1008)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1009)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1012)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1013)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1016)
        Me.Pnl_gm1000.Controls.Add(Me.Txt_gm1017)
        Me.Pnl_gm1000.Location = New System.Drawing.Point(94, 18)
        Me.Pnl_gm1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1000.Name = "Pnl_gm1000"
        Me.Pnl_gm1000.Size = New System.Drawing.Size(168, 151)
        Me.Pnl_gm1000.TabIndex = 0
        'Lbl_gm0800
        Me.Lbl_gm0800.AutoSize = True
        Me.Lbl_gm0800.Location = New System.Drawing.Point(51, 2)
        Me.Lbl_gm0800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0800.Name = "Lbl_gm0800"
        Me.Lbl_gm0800.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0800.TabIndex = 14
        Me.Lbl_gm0800.Text = "断面破壊"
        'Txt_gm1000
        Me.Txt_gm1000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1000.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1000.Name = "Txt_gm1000"
        Me.Txt_gm1000.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1000.TabIndex = 0
        'Txt_gm1001
        Me.Txt_gm1001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1001.Location = New System.Drawing.Point(85, 21)
        Me.Txt_gm1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1001.Name = "Txt_gm1001"
        Me.Txt_gm1001.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1001.TabIndex = 1
        'Txt_gm1004
        Me.Txt_gm1004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1004.Location = New System.Drawing.Point(3, 45)
        Me.Txt_gm1004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1004.Name = "Txt_gm1004"
        Me.Txt_gm1004.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1004.TabIndex = 4
        'Txt_gm1005
        Me.Txt_gm1005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1005.Location = New System.Drawing.Point(85, 45)
        Me.Txt_gm1005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1005.Name = "Txt_gm1005"
        Me.Txt_gm1005.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1005.TabIndex = 5
        'Txt_gm1008
        Me.Txt_gm1008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1008.Location = New System.Drawing.Point(3, 69)
        Me.Txt_gm1008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1008.Name = "Txt_gm1008"
        Me.Txt_gm1008.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1008.TabIndex = 8
        'Txt_gm1009
        Me.Txt_gm1009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1009.Location = New System.Drawing.Point(85, 69)
        Me.Txt_gm1009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1009.Name = "Txt_gm1009"
        Me.Txt_gm1009.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1009.TabIndex = 9
        'Txt_gm1012
        Me.Txt_gm1012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1012.Location = New System.Drawing.Point(3, 93)
        Me.Txt_gm1012.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1012.Name = "Txt_gm1012"
        Me.Txt_gm1012.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1012.TabIndex = 12
        'Txt_gm1013
        Me.Txt_gm1013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1013.Location = New System.Drawing.Point(85, 93)
        Me.Txt_gm1013.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1013.Name = "Txt_gm1013"
        Me.Txt_gm1013.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1013.TabIndex = 13
        'Txt_gm1016
        Me.Txt_gm1016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1016.Location = New System.Drawing.Point(3, 117)
        Me.Txt_gm1016.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1016.Name = "Txt_gm1016"
        Me.Txt_gm1016.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1016.TabIndex = 16
        'Txt_gm1017
        Me.Txt_gm1017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1017.Location = New System.Drawing.Point(85, 117)
        Me.Txt_gm1017.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1017.Name = "Txt_gm1017"
        Me.Txt_gm1017.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1017.TabIndex = 17
        'Lbl_gm0816
        Me.Lbl_gm0816.AutoSize = True
        Me.Lbl_gm0816.Location = New System.Drawing.Point(10, 154)
        Me.Lbl_gm0816.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0816.Name = "Lbl_gm0816"
        Me.Lbl_gm0816.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0816.TabIndex = 50
        Me.Lbl_gm0816.Text = "地震時"
        'Lbl_gm0815
        Me.Lbl_gm0815.AutoSize = True
        Me.Lbl_gm0815.Location = New System.Drawing.Point(10, 139)
        Me.Lbl_gm0815.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0815.Name = "Lbl_gm0815"
        Me.Lbl_gm0815.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_gm0815.TabIndex = 49
        Me.Lbl_gm0815.Text = "その他外力"
        'Lbl_gm0814
        Me.Lbl_gm0814.AutoSize = True
        Me.Lbl_gm0814.Location = New System.Drawing.Point(10, 122)
        Me.Lbl_gm0814.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0814.Name = "Lbl_gm0814"
        Me.Lbl_gm0814.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0814.TabIndex = 33
        Me.Lbl_gm0814.Text = "波圧作用時"
        'Lbl_gm0813
        Me.Lbl_gm0813.AutoSize = True
        Me.Lbl_gm0813.Location = New System.Drawing.Point(10, 107)
        Me.Lbl_gm0813.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0813.Name = "Lbl_gm0813"
        Me.Lbl_gm0813.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_gm0813.TabIndex = 29
        Me.Lbl_gm0813.Text = "その他外力"
        'Lbl_gm0812
        Me.Lbl_gm0812.AutoSize = True
        Me.Lbl_gm0812.Location = New System.Drawing.Point(10, 89)
        Me.Lbl_gm0812.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0812.Name = "Lbl_gm0812"
        Me.Lbl_gm0812.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0812.TabIndex = 25
        Me.Lbl_gm0812.Text = "地震力"
        'Lbl_gm0811
        Me.Lbl_gm0811.AutoSize = True
        Me.Lbl_gm0811.Location = New System.Drawing.Point(10, 66)
        Me.Lbl_gm0811.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0811.Name = "Lbl_gm0811"
        Me.Lbl_gm0811.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0811.TabIndex = 21
        Me.Lbl_gm0811.Text = "波圧"
        'Lbl_gm0810
        Me.Lbl_gm0810.AutoSize = True
        Me.Lbl_gm0810.Location = New System.Drawing.Point(10, 43)
        Me.Lbl_gm0810.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0810.Name = "Lbl_gm0810"
        Me.Lbl_gm0810.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0810.TabIndex = 17
        Me.Lbl_gm0810.Text = "自重"
        'Gpb_gm1004
        Me.Gpb_gm1004.Controls.Add(Me.Panel85)
        Me.Gpb_gm1004.Controls.Add(Me.Label186)
        Me.Gpb_gm1004.Location = New System.Drawing.Point(464, 195)
        Me.Gpb_gm1004.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1004.Name = "Gpb_gm1004"
        Me.Gpb_gm1004.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1004.Size = New System.Drawing.Size(371, 144)
        Me.Gpb_gm1004.TabIndex = 4
        Me.Gpb_gm1004.TabStop = False
        Me.Gpb_gm1004.Text = "杭頭部の検討"
        'Panel85
        Me.Panel85.Controls.Add(Me.Label298)
        Me.Panel85.Controls.Add(Me.Label297)
        Me.Panel85.Controls.Add(Me.Label296)
        Me.Panel85.Controls.Add(Me.Label295)
        Me.Panel85.Controls.Add(Me.Txt_gm0902)
        Me.Panel85.Controls.Add(Me.Txt_gm0905)
        Me.Panel85.Controls.Add(Me.Txt_gm0903)
        Me.Panel85.Controls.Add(Me.Txt_gm0904)
        Me.Panel85.Location = New System.Drawing.Point(8, 31)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(352, 104)
        Me.Panel85.TabIndex = 0
        'Label298
        Me.Label298.AutoSize = True
        Me.Label298.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label298.Location = New System.Drawing.Point(8, 78)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(213, 15)
        Me.Label298.TabIndex = 38
        Me.Label298.Text = "水平方向の押し抜きせん断の検討"
        'Label297
        Me.Label297.AutoSize = True
        Me.Label297.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label297.Location = New System.Drawing.Point(8, 54)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(173, 15)
        Me.Label297.TabIndex = 37
        Me.Label297.Text = "杭頭モーメントに対する検討"
        'Label296
        Me.Label296.AutoSize = True
        Me.Label296.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label296.Location = New System.Drawing.Point(8, 30)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(148, 15)
        Me.Label296.TabIndex = 36
        Me.Label296.Text = "軸方向力に対する検討"
        'Label295
        Me.Label295.AutoSize = True
        Me.Label295.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label295.Location = New System.Drawing.Point(7, 8)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(210, 15)
        Me.Label295.TabIndex = 35
        Me.Label295.Text = "押し込み／引き抜きせん断の検討"
        'Txt_gm0902
        Me.Txt_gm0902.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0902.Location = New System.Drawing.Point(261, 2)
        Me.Txt_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0902.Name = "Txt_gm0902"
        Me.Txt_gm0902.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0902.TabIndex = 5
        'Txt_gm0905
        Me.Txt_gm0905.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0905.Location = New System.Drawing.Point(261, 74)
        Me.Txt_gm0905.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0905.Name = "Txt_gm0905"
        Me.Txt_gm0905.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0905.TabIndex = 8
        'Txt_gm0903
        Me.Txt_gm0903.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0903.Location = New System.Drawing.Point(261, 26)
        Me.Txt_gm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0903.Name = "Txt_gm0903"
        Me.Txt_gm0903.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0903.TabIndex = 6
        'Txt_gm0904
        Me.Txt_gm0904.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0904.Location = New System.Drawing.Point(261, 50)
        Me.Txt_gm0904.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0904.Name = "Txt_gm0904"
        Me.Txt_gm0904.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0904.TabIndex = 7
        'Label186
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(273, 14)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(67, 15)
        Me.Label186.TabIndex = 34
        Me.Label186.Text = "部材係数"
        'Gpb_gm1003
        Me.Gpb_gm1003.Controls.Add(Me.Lbl_gm1013)
        Me.Gpb_gm1003.Controls.Add(Me.Lbl_gm1012)
        Me.Gpb_gm1003.Controls.Add(Me.Pnl_gm1005)
        Me.Gpb_gm1003.Controls.Add(Me.Pnl_gm1004)
        Me.Gpb_gm1003.Controls.Add(Me.Pnl_gm1003)
        Me.Gpb_gm1003.Controls.Add(Me.Lbl_gm0806)
        Me.Gpb_gm1003.Controls.Add(Me.Lbl_gm0805)
        Me.Gpb_gm1003.Location = New System.Drawing.Point(15, 195)
        Me.Gpb_gm1003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1003.Name = "Gpb_gm1003"
        Me.Gpb_gm1003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1003.Size = New System.Drawing.Size(440, 98)
        Me.Gpb_gm1003.TabIndex = 1
        Me.Gpb_gm1003.TabStop = False
        Me.Gpb_gm1003.Text = "材料係数"
        'Lbl_gm1013
        Me.Lbl_gm1013.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1013.Location = New System.Drawing.Point(91, 6)
        Me.Lbl_gm1013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1013.Name = "Lbl_gm1013"
        Me.Lbl_gm1013.Size = New System.Drawing.Size(12, 12)
        Me.Lbl_gm1013.TabIndex = 54
        Me.Lbl_gm1013.Text = "m"
        'Lbl_gm1012
        Me.Lbl_gm1012.AutoSize = True
        Me.Lbl_gm1012.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_gm1012.Location = New System.Drawing.Point(74, -1)
        Me.Lbl_gm1012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1012.Name = "Lbl_gm1012"
        Me.Lbl_gm1012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1012.TabIndex = 53
        Me.Lbl_gm1012.Text = "γ"
        'Pnl_gm1005
        Me.Pnl_gm1005.Controls.Add(Me.Lbl_gm0832)
        Me.Pnl_gm1005.Controls.Add(Me.Txt_gm1022)
        Me.Pnl_gm1005.Controls.Add(Me.Txt_gm1025)
        Me.Pnl_gm1005.Location = New System.Drawing.Point(348, 14)
        Me.Pnl_gm1005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1005.Name = "Pnl_gm1005"
        Me.Pnl_gm1005.Size = New System.Drawing.Size(85, 76)
        Me.Pnl_gm1005.TabIndex = 2
        'Lbl_gm0832
        Me.Lbl_gm0832.AutoSize = True
        Me.Lbl_gm0832.Location = New System.Drawing.Point(7, 2)
        Me.Lbl_gm0832.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0832.Name = "Lbl_gm0832"
        Me.Lbl_gm0832.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0832.TabIndex = 16
        Me.Lbl_gm0832.Text = "疲労破壊"
        'Txt_gm1022
        Me.Txt_gm1022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1022.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm1022.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1022.Name = "Txt_gm1022"
        Me.Txt_gm1022.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1022.TabIndex = 2
        'Txt_gm1025
        Me.Txt_gm1025.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1025.Location = New System.Drawing.Point(3, 48)
        Me.Txt_gm1025.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1025.Name = "Txt_gm1025"
        Me.Txt_gm1025.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1025.TabIndex = 5
        'Pnl_gm1004
        Me.Pnl_gm1004.Controls.Add(Me.Lbl_gm0831)
        Me.Pnl_gm1004.Controls.Add(Me.Txt_gm1021)
        Me.Pnl_gm1004.Controls.Add(Me.Txt_gm1024)
        Me.Pnl_gm1004.Location = New System.Drawing.Point(263, 14)
        Me.Pnl_gm1004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1004.Name = "Pnl_gm1004"
        Me.Pnl_gm1004.Size = New System.Drawing.Size(85, 76)
        Me.Pnl_gm1004.TabIndex = 1
        'Lbl_gm0831
        Me.Lbl_gm0831.AutoSize = True
        Me.Lbl_gm0831.Location = New System.Drawing.Point(14, 2)
        Me.Lbl_gm0831.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0831.Name = "Lbl_gm0831"
        Me.Lbl_gm0831.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0831.TabIndex = 16
        Me.Lbl_gm0831.Text = "使用性"
        'Txt_gm1021
        Me.Txt_gm1021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1021.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm1021.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1021.Name = "Txt_gm1021"
        Me.Txt_gm1021.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1021.TabIndex = 2
        'Txt_gm1024
        Me.Txt_gm1024.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1024.Location = New System.Drawing.Point(3, 48)
        Me.Txt_gm1024.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1024.Name = "Txt_gm1024"
        Me.Txt_gm1024.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1024.TabIndex = 5
        'Pnl_gm1003
        Me.Pnl_gm1003.Controls.Add(Me.Lbl_gm0830)
        Me.Pnl_gm1003.Controls.Add(Me.Txt_gm1020)
        Me.Pnl_gm1003.Controls.Add(Me.Txt_gm1023)
        Me.Pnl_gm1003.Location = New System.Drawing.Point(178, 14)
        Me.Pnl_gm1003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1003.Name = "Pnl_gm1003"
        Me.Pnl_gm1003.Size = New System.Drawing.Size(85, 76)
        Me.Pnl_gm1003.TabIndex = 0
        'Lbl_gm0830
        Me.Lbl_gm0830.AutoSize = True
        Me.Lbl_gm0830.Location = New System.Drawing.Point(8, 2)
        Me.Lbl_gm0830.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0830.Name = "Lbl_gm0830"
        Me.Lbl_gm0830.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0830.TabIndex = 16
        Me.Lbl_gm0830.Text = "断面破壊"
        'Txt_gm1020
        Me.Txt_gm1020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1020.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm1020.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1020.Name = "Txt_gm1020"
        Me.Txt_gm1020.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1020.TabIndex = 2
        'Txt_gm1023
        Me.Txt_gm1023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1023.Location = New System.Drawing.Point(3, 48)
        Me.Txt_gm1023.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1023.Name = "Txt_gm1023"
        Me.Txt_gm1023.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1023.TabIndex = 5
        'Lbl_gm0806
        Me.Lbl_gm0806.AutoSize = True
        Me.Lbl_gm0806.Location = New System.Drawing.Point(17, 65)
        Me.Lbl_gm0806.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0806.Name = "Lbl_gm0806"
        Me.Lbl_gm0806.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0806.TabIndex = 32
        Me.Lbl_gm0806.Text = "鉄筋"
        'Lbl_gm0805
        Me.Lbl_gm0805.AutoSize = True
        Me.Lbl_gm0805.Location = New System.Drawing.Point(16, 39)
        Me.Lbl_gm0805.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0805.Name = "Lbl_gm0805"
        Me.Lbl_gm0805.Size = New System.Drawing.Size(70, 15)
        Me.Lbl_gm0805.TabIndex = 29
        Me.Lbl_gm0805.Text = "コンクリート"
        'Gpb_gm1002
        Me.Gpb_gm1002.Controls.Add(Me.Lbl_gm1017)
        Me.Gpb_gm1002.Controls.Add(Me.Lbl_gm1016)
        Me.Gpb_gm1002.Controls.Add(Me.Txt_gm1037)
        Me.Gpb_gm1002.Controls.Add(Me.Txt_gm1036)
        Me.Gpb_gm1002.Controls.Add(Me.Txt_gm1035)
        Me.Gpb_gm1002.Controls.Add(Me.Txt_gm1034)
        Me.Gpb_gm1002.Location = New System.Drawing.Point(464, 132)
        Me.Gpb_gm1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1002.Name = "Gpb_gm1002"
        Me.Gpb_gm1002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1002.Size = New System.Drawing.Size(429, 52)
        Me.Gpb_gm1002.TabIndex = 3
        Me.Gpb_gm1002.TabStop = False
        Me.Gpb_gm1002.Text = "構造物係数"
        'Lbl_gm1017
        Me.Lbl_gm1017.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1017.Location = New System.Drawing.Point(99, 7)
        Me.Lbl_gm1017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1017.Name = "Lbl_gm1017"
        Me.Lbl_gm1017.Size = New System.Drawing.Size(8, 12)
        Me.Lbl_gm1017.TabIndex = 54
        Me.Lbl_gm1017.Text = "i"
        'Lbl_gm1016
        Me.Lbl_gm1016.AutoSize = True
        Me.Lbl_gm1016.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_gm1016.Location = New System.Drawing.Point(85, 0)
        Me.Lbl_gm1016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1016.Name = "Lbl_gm1016"
        Me.Lbl_gm1016.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1016.TabIndex = 53
        Me.Lbl_gm1016.Text = "γ"
        'Txt_gm1037
        Me.Txt_gm1037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1037.Location = New System.Drawing.Point(341, 19)
        Me.Txt_gm1037.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1037.Name = "Txt_gm1037"
        Me.Txt_gm1037.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1037.TabIndex = 3
        'Txt_gm1036
        Me.Txt_gm1036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1036.Location = New System.Drawing.Point(260, 19)
        Me.Txt_gm1036.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1036.Name = "Txt_gm1036"
        Me.Txt_gm1036.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1036.TabIndex = 2
        'Txt_gm1035
        Me.Txt_gm1035.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1035.Location = New System.Drawing.Point(179, 19)
        Me.Txt_gm1035.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1035.Name = "Txt_gm1035"
        Me.Txt_gm1035.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1035.TabIndex = 1
        'Txt_gm1034
        Me.Txt_gm1034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm1034.Location = New System.Drawing.Point(97, 19)
        Me.Txt_gm1034.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1034.Name = "Txt_gm1034"
        Me.Txt_gm1034.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1034.TabIndex = 0
        'Tab_P081
        Me.Tab_P081.Controls.Add(Me.Gpb_gm1011)
        Me.Tab_P081.Controls.Add(Me.Pnl_gm1010)
        Me.Tab_P081.Controls.Add(Me.Bt_Help101)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm1010)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm1020)
        Me.Tab_P081.Controls.Add(Me.GridofWsg0)
        Me.Tab_P081.Controls.Add(Me.GridofWsg2)
        Me.Tab_P081.Controls.Add(Me.GridofWsg1)
        Me.Tab_P081.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P081.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P081.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P081.Name = "Tab_P081"
        Me.Tab_P081.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P081.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P081.TabIndex = 1
        Me.Tab_P081.Text = "使用検討"
        Me.Tab_P081.UseVisualStyleBackColor = True
        'Gpb_gm1011
        Me.Gpb_gm1011.Controls.Add(Me.Opt_gm1009)
        Me.Gpb_gm1011.Controls.Add(Me.Opt_gm1008)
        Me.Gpb_gm1011.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1011.Location = New System.Drawing.Point(439, 36)
        Me.Gpb_gm1011.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1011.Name = "Gpb_gm1011"
        Me.Gpb_gm1011.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1011.Size = New System.Drawing.Size(195, 92)
        Me.Gpb_gm1011.TabIndex = 1
        Me.Gpb_gm1011.TabStop = False
        Me.Gpb_gm1011.Text = "曲げひび割れの検討方法"
        'Opt_gm1009
        Me.Opt_gm1009.AutoSize = True
        Me.Opt_gm1009.Location = New System.Drawing.Point(20, 56)
        Me.Opt_gm1009.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1009.Name = "Opt_gm1009"
        Me.Opt_gm1009.Size = New System.Drawing.Size(152, 19)
        Me.Opt_gm1009.TabIndex = 1
        Me.Opt_gm1009.TabStop = True
        Me.Opt_gm1009.Text = "2002 年制定示方書"
        Me.Opt_gm1009.UseVisualStyleBackColor = True
        'Opt_gm1008
        Me.Opt_gm1008.AutoSize = True
        Me.Opt_gm1008.Location = New System.Drawing.Point(20, 28)
        Me.Opt_gm1008.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1008.Name = "Opt_gm1008"
        Me.Opt_gm1008.Size = New System.Drawing.Size(153, 19)
        Me.Opt_gm1008.TabIndex = 0
        Me.Opt_gm1008.TabStop = True
        Me.Opt_gm1008.Text = "平成8年制定示方書"
        Me.Opt_gm1008.UseVisualStyleBackColor = True
        'Pnl_gm1010
        Me.Pnl_gm1010.Controls.Add(Me.Panel38)
        Me.Pnl_gm1010.Controls.Add(Me.Panel39)
        Me.Pnl_gm1010.Controls.Add(Me.Panel44)
        Me.Pnl_gm1010.Controls.Add(Me.Panel60)
        Me.Pnl_gm1010.Controls.Add(Me.Panel61)
        Me.Pnl_gm1010.Controls.Add(Me.Panel63)
        Me.Pnl_gm1010.Controls.Add(Me.Panel64)
        Me.Pnl_gm1010.Controls.Add(Me.Panel65)
        Me.Pnl_gm1010.Controls.Add(Me.Panel66)
        Me.Pnl_gm1010.Controls.Add(Me.Panel67)
        Me.Pnl_gm1010.Location = New System.Drawing.Point(43, 152)
        Me.Pnl_gm1010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1010.Name = "Pnl_gm1010"
        Me.Pnl_gm1010.Size = New System.Drawing.Size(140, 143)
        Me.Pnl_gm1010.TabIndex = 28
        'Panel38
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Lbl_gd0800)
        Me.Panel38.Location = New System.Drawing.Point(1, 1)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(70, 56)
        Me.Panel38.TabIndex = 14
        'Lbl_gd0800
        Me.Lbl_gd0800.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gd0800.Location = New System.Drawing.Point(2, 15)
        Me.Lbl_gd0800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gd0800.Name = "Lbl_gd0800"
        Me.Lbl_gd0800.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_gd0800.TabIndex = 17
        Me.Lbl_gd0800.Text = "使用性"
        Me.Lbl_gd0800.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel39
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Lbl_gm1003)
        Me.Panel39.Location = New System.Drawing.Point(70, 119)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(70, 22)
        Me.Panel39.TabIndex = 23
        'Lbl_gm1003
        Me.Lbl_gm1003.AutoSize = True
        Me.Lbl_gm1003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Lbl_gm1003.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_gm1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1003.Name = "Lbl_gm1003"
        Me.Lbl_gm1003.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1003.TabIndex = 16
        Me.Lbl_gm1003.Text = "潮位(m)"
        'Panel44
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label237)
        Me.Panel44.Location = New System.Drawing.Point(70, 1)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(70, 56)
        Me.Panel44.TabIndex = 15
        'Label237
        Me.Label237.AutoSize = True
        Me.Label237.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label237.Location = New System.Drawing.Point(3, 15)
        Me.Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(58, 15)
        Me.Label237.TabIndex = 16
        Me.Label237.Text = "潮位(m)"
        'Panel60
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Lbl_gm1002)
        Me.Panel60.Location = New System.Drawing.Point(70, 98)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(70, 22)
        Me.Panel60.TabIndex = 22
        'Lbl_gm1002
        Me.Lbl_gm1002.AutoSize = True
        Me.Lbl_gm1002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Lbl_gm1002.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_gm1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1002.Name = "Lbl_gm1002"
        Me.Lbl_gm1002.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1002.TabIndex = 16
        Me.Lbl_gm1002.Text = "潮位(m)"
        'Panel61
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Lbl_gd0801)
        Me.Panel61.Location = New System.Drawing.Point(1, 56)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(70, 22)
        Me.Panel61.TabIndex = 16
        'Lbl_gd0801
        Me.Lbl_gd0801.AutoSize = True
        Me.Lbl_gd0801.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gd0801.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_gd0801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gd0801.Name = "Lbl_gd0801"
        Me.Lbl_gd0801.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gd0801.TabIndex = 16
        Me.Lbl_gd0801.Text = "H.H.W.L"
        'Panel63
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Lbl_gm1001)
        Me.Panel63.Location = New System.Drawing.Point(70, 77)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(70, 22)
        Me.Panel63.TabIndex = 21
        'Lbl_gm1001
        Me.Lbl_gm1001.AutoSize = True
        Me.Lbl_gm1001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Lbl_gm1001.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_gm1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1001.Name = "Lbl_gm1001"
        Me.Lbl_gm1001.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1001.TabIndex = 16
        Me.Lbl_gm1001.Text = "潮位(m)"
        'Panel64
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Lbl_gd0802)
        Me.Panel64.Location = New System.Drawing.Point(1, 77)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(70, 22)
        Me.Panel64.TabIndex = 17
        'Lbl_gd0802
        Me.Lbl_gd0802.AutoSize = True
        Me.Lbl_gd0802.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gd0802.Location = New System.Drawing.Point(26, 2)
        Me.Lbl_gd0802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gd0802.Name = "Lbl_gd0802"
        Me.Lbl_gd0802.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_gd0802.TabIndex = 16
        Me.Lbl_gd0802.Text = "H.W.L"
        'Panel65
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Lbl_gm1000)
        Me.Panel65.Location = New System.Drawing.Point(70, 56)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(70, 22)
        Me.Panel65.TabIndex = 20
        'Lbl_gm1000
        Me.Lbl_gm1000.AutoSize = True
        Me.Lbl_gm1000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Lbl_gm1000.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_gm1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1000.Name = "Lbl_gm1000"
        Me.Lbl_gm1000.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1000.TabIndex = 16
        Me.Lbl_gm1000.Text = "潮位(m)"
        'Panel66
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Lbl_gd0803)
        Me.Panel66.Location = New System.Drawing.Point(1, 98)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(70, 22)
        Me.Panel66.TabIndex = 18
        'Lbl_gd0803
        Me.Lbl_gd0803.AutoSize = True
        Me.Lbl_gd0803.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gd0803.Location = New System.Drawing.Point(28, 2)
        Me.Lbl_gd0803.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gd0803.Name = "Lbl_gd0803"
        Me.Lbl_gd0803.Size = New System.Drawing.Size(40, 15)
        Me.Lbl_gd0803.TabIndex = 16
        Me.Lbl_gd0803.Text = "L.W.L"
        'Panel67
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Lbl_gd0804)
        Me.Panel67.Location = New System.Drawing.Point(1, 119)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(70, 22)
        Me.Panel67.TabIndex = 19
        'Lbl_gd0804
        Me.Lbl_gd0804.AutoSize = True
        Me.Lbl_gd0804.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gd0804.Location = New System.Drawing.Point(1, 2)
        Me.Lbl_gd0804.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gd0804.Name = "Lbl_gd0804"
        Me.Lbl_gd0804.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gd0804.TabIndex = 16
        Me.Lbl_gd0804.Text = "任意潮位"
        'Bt_Help101
        Me.Bt_Help101.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help101.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help101.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help101.Name = "Bt_Help101"
        Me.Bt_Help101.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help101.TabIndex = 13
        Me.Bt_Help101.Text = "ヘルプ"
        Me.Bt_Help101.UseVisualStyleBackColor = True
        'Gpb_gm1010
        Me.Gpb_gm1010.Controls.Add(Me.Panel86)
        Me.Gpb_gm1010.Controls.Add(Me.Label582)
        Me.Gpb_gm1010.Controls.Add(Me.Label581)
        Me.Gpb_gm1010.Controls.Add(Me.Txt_gm1051)
        Me.Gpb_gm1010.Controls.Add(Me.Txt_gm1050)
        Me.Gpb_gm1010.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1010.Location = New System.Drawing.Point(45, 36)
        Me.Gpb_gm1010.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1010.Name = "Gpb_gm1010"
        Me.Gpb_gm1010.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1010.Size = New System.Drawing.Size(385, 92)
        Me.Gpb_gm1010.TabIndex = 0
        Me.Gpb_gm1010.TabStop = False
        Me.Gpb_gm1010.Text = "使用性の検討"
        'Panel86
        Me.Panel86.Controls.Add(Me.Label579)
        Me.Panel86.Controls.Add(Me.Label580)
        Me.Panel86.Controls.Add(Me.Label578)
        Me.Panel86.Controls.Add(Me.Txt_gm1053)
        Me.Panel86.Controls.Add(Me.Label577)
        Me.Panel86.Controls.Add(Me.Txt_gm1052)
        Me.Panel86.Location = New System.Drawing.Point(7, 162)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(377, 65)
        Me.Panel86.TabIndex = 38
        'Label579
        Me.Label579.Location = New System.Drawing.Point(15, 15)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(197, 14)
        Me.Label579.TabIndex = 27
        Me.Label579.Text = "鉄筋応力度増加量の制限値"
        'Label580
        Me.Label580.Location = New System.Drawing.Point(211, 14)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(72, 15)
        Me.Label580.TabIndex = 35
        Me.Label580.Text = "(N/mm  )"
        'Label578
        Me.Label578.Location = New System.Drawing.Point(15, 41)
        Me.Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(268, 15)
        Me.Label578.TabIndex = 29
        Me.Label578.Text = "変動荷重の頻度の影響を考慮する係数"
        'Txt_gm1053
        Me.Txt_gm1053.Location = New System.Drawing.Point(287, 32)
        Me.Txt_gm1053.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1053.Name = "Txt_gm1053"
        Me.Txt_gm1053.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1053.TabIndex = 3
        'Label577
        Me.Label577.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label577.Location = New System.Drawing.Point(261, 9)
        Me.Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(8, 10)
        Me.Label577.TabIndex = 28
        Me.Label577.Text = "2"
        'Txt_gm1052
        Me.Txt_gm1052.Location = New System.Drawing.Point(287, 6)
        Me.Txt_gm1052.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1052.Name = "Txt_gm1052"
        Me.Txt_gm1052.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1052.TabIndex = 2
        'Label582
        Me.Label582.Location = New System.Drawing.Point(19, 61)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(160, 15)
        Me.Label582.TabIndex = 37
        Me.Label582.Text = "許容ひび割れ幅の係数"
        'Label581
        Me.Label581.Location = New System.Drawing.Point(16, 25)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(267, 31)
        Me.Label581.TabIndex = 0
        Me.Label581.Text = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数"
        'Txt_gm1051
        Me.Txt_gm1051.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm1051.Location = New System.Drawing.Point(285, 56)
        Me.Txt_gm1051.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1051.Name = "Txt_gm1051"
        Me.Txt_gm1051.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm1051.TabIndex = 1
        'Txt_gm1050
        Me.Txt_gm1050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm1050.Location = New System.Drawing.Point(285, 32)
        Me.Txt_gm1050.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1050.Name = "Txt_gm1050"
        Me.Txt_gm1050.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm1050.TabIndex = 0
        'Gpb_gm1020
        Me.Gpb_gm1020.Controls.Add(Me.Pnl_gm1020)
        Me.Gpb_gm1020.Controls.Add(Me.Panel36)
        Me.Gpb_gm1020.Controls.Add(Me.Gpb_gm1023)
        Me.Gpb_gm1020.Controls.Add(Me.Gpb_gm1022)
        Me.Gpb_gm1020.Controls.Add(Me.Gpb_gm1021)
        Me.Gpb_gm1020.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1020.Location = New System.Drawing.Point(388, 337)
        Me.Gpb_gm1020.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1020.Name = "Gpb_gm1020"
        Me.Gpb_gm1020.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1020.Size = New System.Drawing.Size(520, 421)
        Me.Gpb_gm1020.TabIndex = 2
        Me.Gpb_gm1020.TabStop = False
        Me.Gpb_gm1020.Text = "性能の経時変化に対する検討"
        Me.Gpb_gm1020.Visible = False
        'Pnl_gm1020
        Me.Pnl_gm1020.Controls.Add(Me.Label576)
        Me.Pnl_gm1020.Controls.Add(Me.Txt_gm1054)
        Me.Pnl_gm1020.Location = New System.Drawing.Point(267, 34)
        Me.Pnl_gm1020.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1020.Name = "Pnl_gm1020"
        Me.Pnl_gm1020.Size = New System.Drawing.Size(128, 45)
        Me.Pnl_gm1020.TabIndex = 1
        'Label576
        Me.Label576.AutoSize = True
        Me.Label576.Location = New System.Drawing.Point(3, -1)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(109, 15)
        Me.Label576.TabIndex = 25
        Me.Label576.Text = "水セメント比　(%)"
        'Txt_gm1054
        Me.Txt_gm1054.Location = New System.Drawing.Point(40, 18)
        Me.Txt_gm1054.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1054.Name = "Txt_gm1054"
        Me.Txt_gm1054.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1054.TabIndex = 1
        'Panel36
        Me.Panel36.Controls.Add(Me.Opt_gm1011)
        Me.Panel36.Controls.Add(Me.Opt_gm1010)
        Me.Panel36.Location = New System.Drawing.Point(523, 278)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(115, 60)
        Me.Panel36.TabIndex = 0
        Me.Panel36.Visible = False
        'Opt_gm1011
        Me.Opt_gm1011.AutoSize = True
        Me.Opt_gm1011.Location = New System.Drawing.Point(12, 29)
        Me.Opt_gm1011.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1011.Name = "Opt_gm1011"
        Me.Opt_gm1011.Size = New System.Drawing.Size(49, 19)
        Me.Opt_gm1011.TabIndex = 1
        Me.Opt_gm1011.TabStop = True
        Me.Opt_gm1011.Text = "する"
        Me.Opt_gm1011.UseVisualStyleBackColor = True
        'Opt_gm1010
        Me.Opt_gm1010.AutoSize = True
        Me.Opt_gm1010.Location = New System.Drawing.Point(12, 5)
        Me.Opt_gm1010.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1010.Name = "Opt_gm1010"
        Me.Opt_gm1010.Size = New System.Drawing.Size(61, 19)
        Me.Opt_gm1010.TabIndex = 0
        Me.Opt_gm1010.TabStop = True
        Me.Opt_gm1010.Text = "しない"
        Me.Opt_gm1010.UseVisualStyleBackColor = True
        'Gpb_gm1023
        Me.Gpb_gm1023.Controls.Add(Me.Panel83)
        Me.Gpb_gm1023.Controls.Add(Me.Panel82)
        Me.Gpb_gm1023.Controls.Add(Me.Panel81)
        Me.Gpb_gm1023.Controls.Add(Me.Label590)
        Me.Gpb_gm1023.Controls.Add(Me.Label557)
        Me.Gpb_gm1023.Controls.Add(Me.Label558)
        Me.Gpb_gm1023.Controls.Add(Me.Txt_gm1066)
        Me.Gpb_gm1023.Controls.Add(Me.Gpb_gm1026)
        Me.Gpb_gm1023.Controls.Add(Me.Gpb_gm1025)
        Me.Gpb_gm1023.Controls.Add(Me.Gpb_gm1024)
        Me.Gpb_gm1023.Controls.Add(Me.Label562)
        Me.Gpb_gm1023.Controls.Add(Me.Txt_gm1062)
        Me.Gpb_gm1023.Controls.Add(Me.Label563)
        Me.Gpb_gm1023.Controls.Add(Me.Txt_gm1061)
        Me.Gpb_gm1023.Controls.Add(Me.Label564)
        Me.Gpb_gm1023.Controls.Add(Me.Txt_gm1060)
        Me.Gpb_gm1023.Controls.Add(Me.Label565)
        Me.Gpb_gm1023.Location = New System.Drawing.Point(17, 95)
        Me.Gpb_gm1023.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1023.Name = "Gpb_gm1023"
        Me.Gpb_gm1023.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1023.Size = New System.Drawing.Size(485, 315)
        Me.Gpb_gm1023.TabIndex = 4
        Me.Gpb_gm1023.TabStop = False
        Me.Gpb_gm1023.Text = "塩化物イオン濃度の侵入による鉄筋腐食"
        'Panel83
        Me.Panel83.Controls.Add(Me.Label291)
        Me.Panel83.Controls.Add(Me.Label292)
        Me.Panel83.Location = New System.Drawing.Point(303, 69)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(65, 25)
        Me.Panel83.TabIndex = 50
        'Label291
        Me.Label291.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label291.Location = New System.Drawing.Point(33, 1)
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(9, 10)
        Me.Label291.TabIndex = 3
        Me.Label291.Text = "2"
        'Label292
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(8, 6)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(56, 15)
        Me.Label292.TabIndex = 0
        Me.Label292.Text = "(cm /y)"
        'Panel82
        Me.Panel82.Controls.Add(Me.Label289)
        Me.Panel82.Controls.Add(Me.Label290)
        Me.Panel82.Location = New System.Drawing.Point(303, 41)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(65, 25)
        Me.Panel82.TabIndex = 49
        'Label289
        Me.Label289.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label289.Location = New System.Drawing.Point(48, 1)
        Me.Label289.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(9, 10)
        Me.Label289.TabIndex = 3
        Me.Label289.Text = "3"
        'Label290
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(8, 6)
        Me.Label290.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(55, 15)
        Me.Label290.TabIndex = 0
        Me.Label290.Text = "(kg/m )"
        'Panel81
        Me.Panel81.Controls.Add(Me.Label284)
        Me.Panel81.Controls.Add(Me.Label276)
        Me.Panel81.Location = New System.Drawing.Point(303, 15)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(65, 25)
        Me.Panel81.TabIndex = 48
        'Label284
        Me.Label284.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label284.Location = New System.Drawing.Point(48, 1)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(9, 10)
        Me.Label284.TabIndex = 3
        Me.Label284.Text = "3"
        'Label276
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(8, 6)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(55, 15)
        Me.Label276.TabIndex = 0
        Me.Label276.Text = "(kg/m )"
        'Label590
        Me.Label590.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label590.Location = New System.Drawing.Point(75, 289)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(16, 10)
        Me.Label590.TabIndex = 47
        Me.Label590.Text = "cl"
        'Label557
        Me.Label557.Location = New System.Drawing.Point(100, 279)
        Me.Label557.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(269, 34)
        Me.Label557.TabIndex = 46
        Me.Label557.Text = "鋼材位置における塩化物イオン濃度の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設計用値のばらつきを考慮した安全係数"
        'Label558
        Me.Label558.Location = New System.Drawing.Point(64, 282)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(45, 20)
        Me.Label558.TabIndex = 45
        Me.Label558.Text = "γ  ："
        'Txt_gm1066
        Me.Txt_gm1066.Location = New System.Drawing.Point(375, 284)
        Me.Txt_gm1066.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1066.Name = "Txt_gm1066"
        Me.Txt_gm1066.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1066.TabIndex = 6
        'Gpb_gm1026
        Me.Gpb_gm1026.Controls.Add(Me.Panel84)
        Me.Gpb_gm1026.Controls.Add(Me.Label589)
        Me.Gpb_gm1026.Controls.Add(Me.Label559)
        Me.Gpb_gm1026.Controls.Add(Me.Label560)
        Me.Gpb_gm1026.Controls.Add(Me.Label561)
        Me.Gpb_gm1026.Controls.Add(Me.Txt_gm1065)
        Me.Gpb_gm1026.Controls.Add(Me.Txt_gm1064)
        Me.Gpb_gm1026.Controls.Add(Me.Txt_gm1063)
        Me.Gpb_gm1026.Controls.Add(Me.Opt_gm1007)
        Me.Gpb_gm1026.Controls.Add(Me.Opt_gm1006)
        Me.Gpb_gm1026.Location = New System.Drawing.Point(8, 174)
        Me.Gpb_gm1026.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1026.Name = "Gpb_gm1026"
        Me.Gpb_gm1026.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1026.Size = New System.Drawing.Size(469, 101)
        Me.Gpb_gm1026.TabIndex = 5
        Me.Gpb_gm1026.TabStop = False
        Me.Gpb_gm1026.Text = "Dk：コンクリートの塩化物イオンに対する拡散係数の特性値"
        'Panel84
        Me.Panel84.Controls.Add(Me.Label293)
        Me.Panel84.Controls.Add(Me.Label294)
        Me.Panel84.Location = New System.Drawing.Point(295, 16)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(65, 25)
        Me.Panel84.TabIndex = 51
        'Label293
        Me.Label293.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label293.Location = New System.Drawing.Point(33, 1)
        Me.Label293.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(9, 10)
        Me.Label293.TabIndex = 3
        Me.Label293.Text = "2"
        'Label294
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(8, 6)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(56, 15)
        Me.Label294.TabIndex = 0
        Me.Label294.Text = "(cm /y)"
        'Label589
        Me.Label589.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label589.Location = New System.Drawing.Point(72, 78)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(8, 15)
        Me.Label589.TabIndex = 43
        Me.Label589.Text = "p"
        'Label559
        Me.Label559.Location = New System.Drawing.Point(91, 64)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(244, 34)
        Me.Label559.TabIndex = 42
        Me.Label559.Text = "コンクリートの拡散係数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予測値の精度に関する安全係数"
        'Label560
        Me.Label560.Location = New System.Drawing.Point(60, 71)
        Me.Label560.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(45, 20)
        Me.Label560.TabIndex = 41
        Me.Label560.Text = "γ ："
        'Label561
        Me.Label561.Location = New System.Drawing.Point(269, 45)
        Me.Label561.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(95, 20)
        Me.Label561.TabIndex = 39
        Me.Label561.Text = "a：換算係数"
        'Txt_gm1065
        Me.Txt_gm1065.Location = New System.Drawing.Point(367, 69)
        Me.Txt_gm1065.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1065.Name = "Txt_gm1065"
        Me.Txt_gm1065.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1065.TabIndex = 4
        'Txt_gm1064
        Me.Txt_gm1064.Location = New System.Drawing.Point(367, 42)
        Me.Txt_gm1064.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1064.Name = "Txt_gm1064"
        Me.Txt_gm1064.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1064.TabIndex = 3
        'Txt_gm1063
        Me.Txt_gm1063.Location = New System.Drawing.Point(367, 16)
        Me.Txt_gm1063.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1063.Name = "Txt_gm1063"
        Me.Txt_gm1063.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1063.TabIndex = 2
        'Opt_gm1007
        Me.Opt_gm1007.AutoSize = True
        Me.Opt_gm1007.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm1007.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1007.Name = "Opt_gm1007"
        Me.Opt_gm1007.Size = New System.Drawing.Size(117, 19)
        Me.Opt_gm1007.TabIndex = 1
        Me.Opt_gm1007.TabStop = True
        Me.Opt_gm1007.Text = "係数により計算"
        Me.Opt_gm1007.UseVisualStyleBackColor = True
        'Opt_gm1006
        Me.Opt_gm1006.AutoSize = True
        Me.Opt_gm1006.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm1006.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1006.Name = "Opt_gm1006"
        Me.Opt_gm1006.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm1006.TabIndex = 0
        Me.Opt_gm1006.TabStop = True
        Me.Opt_gm1006.Text = "直接入力"
        Me.Opt_gm1006.UseVisualStyleBackColor = True
        'Gpb_gm1025
        Me.Gpb_gm1025.Controls.Add(Me.Opt_gm1005)
        Me.Gpb_gm1025.Controls.Add(Me.Opt_gm1004)
        Me.Gpb_gm1025.Location = New System.Drawing.Point(245, 99)
        Me.Gpb_gm1025.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1025.Name = "Gpb_gm1025"
        Me.Gpb_gm1025.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1025.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm1025.TabIndex = 4
        Me.Gpb_gm1025.TabStop = False
        Me.Gpb_gm1025.Text = "使用するコンクリート"
        'Opt_gm1005
        Me.Opt_gm1005.AutoSize = True
        Me.Opt_gm1005.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm1005.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1005.Name = "Opt_gm1005"
        Me.Opt_gm1005.Size = New System.Drawing.Size(183, 19)
        Me.Opt_gm1005.TabIndex = 1
        Me.Opt_gm1005.TabStop = True
        Me.Opt_gm1005.Text = "高炉セメント・シリカフューム"
        Me.Opt_gm1005.UseVisualStyleBackColor = True
        'Opt_gm1004
        Me.Opt_gm1004.AutoSize = True
        Me.Opt_gm1004.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm1004.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1004.Name = "Opt_gm1004"
        Me.Opt_gm1004.Size = New System.Drawing.Size(166, 19)
        Me.Opt_gm1004.TabIndex = 0
        Me.Opt_gm1004.TabStop = True
        Me.Opt_gm1004.Text = "普通ポルトランドセメント"
        Me.Opt_gm1004.UseVisualStyleBackColor = True
        'Gpb_gm1024
        Me.Gpb_gm1024.Controls.Add(Me.Opt_gm1003)
        Me.Gpb_gm1024.Controls.Add(Me.Opt_gm1002)
        Me.Gpb_gm1024.Location = New System.Drawing.Point(8, 99)
        Me.Gpb_gm1024.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1024.Name = "Gpb_gm1024"
        Me.Gpb_gm1024.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1024.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm1024.TabIndex = 3
        Me.Gpb_gm1024.TabStop = False
        Me.Gpb_gm1024.Text = "塩化物イオンの設計拡散係数"
        'Opt_gm1003
        Me.Opt_gm1003.AutoSize = True
        Me.Opt_gm1003.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm1003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1003.Name = "Opt_gm1003"
        Me.Opt_gm1003.Size = New System.Drawing.Size(166, 19)
        Me.Opt_gm1003.TabIndex = 1
        Me.Opt_gm1003.TabStop = True
        Me.Opt_gm1003.Text = "水セメント比のみで算定"
        Me.Opt_gm1003.UseVisualStyleBackColor = True
        'Opt_gm1002
        Me.Opt_gm1002.AutoSize = True
        Me.Opt_gm1002.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1002.Name = "Opt_gm1002"
        Me.Opt_gm1002.Size = New System.Drawing.Size(172, 19)
        Me.Opt_gm1002.TabIndex = 0
        Me.Opt_gm1002.TabStop = True
        Me.Opt_gm1002.Text = "ひび割れ幅を用いて算定"
        Me.Opt_gm1002.UseVisualStyleBackColor = True
        'Label562
        Me.Label562.Location = New System.Drawing.Point(49, 64)
        Me.Label562.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(244, 34)
        Me.Label562.TabIndex = 40
        Me.Label562.Text = "コンクリート中の塩化物イオンの移動に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "及ぼすひび割れの影響を表す定数"
        'Txt_gm1062
        Me.Txt_gm1062.Location = New System.Drawing.Point(375, 68)
        Me.Txt_gm1062.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1062.Name = "Txt_gm1062"
        Me.Txt_gm1062.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1062.TabIndex = 2
        'Label563
        Me.Label563.Location = New System.Drawing.Point(19, 69)
        Me.Label563.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(45, 20)
        Me.Label563.TabIndex = 38
        Me.Label563.Text = "Do："
        'Txt_gm1061
        Me.Txt_gm1061.Location = New System.Drawing.Point(375, 41)
        Me.Txt_gm1061.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1061.Name = "Txt_gm1061"
        Me.Txt_gm1061.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1061.TabIndex = 1
        'Label564
        Me.Label564.Location = New System.Drawing.Point(19, 45)
        Me.Label564.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(276, 18)
        Me.Label564.TabIndex = 36
        Me.Label564.Text = "Co：鉄筋腐食発生限界濃度"
        'Txt_gm1060
        Me.Txt_gm1060.Location = New System.Drawing.Point(375, 15)
        Me.Txt_gm1060.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1060.Name = "Txt_gm1060"
        Me.Txt_gm1060.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1060.TabIndex = 0
        'Label565
        Me.Label565.Location = New System.Drawing.Point(19, 20)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(276, 18)
        Me.Label565.TabIndex = 34
        Me.Label565.Text = "Clim：鉄筋腐食発生限界濃度"
        'Gpb_gm1022
        Me.Gpb_gm1022.Controls.Add(Me.Label588)
        Me.Gpb_gm1022.Controls.Add(Me.Label587)
        Me.Gpb_gm1022.Controls.Add(Me.Label586)
        Me.Gpb_gm1022.Controls.Add(Me.Label585)
        Me.Gpb_gm1022.Controls.Add(Me.Label584)
        Me.Gpb_gm1022.Controls.Add(Me.Label583)
        Me.Gpb_gm1022.Controls.Add(Me.Label566)
        Me.Gpb_gm1022.Controls.Add(Me.Label567)
        Me.Gpb_gm1022.Controls.Add(Me.Label568)
        Me.Gpb_gm1022.Controls.Add(Me.Label569)
        Me.Gpb_gm1022.Controls.Add(Me.Txt_gm1055)
        Me.Gpb_gm1022.Controls.Add(Me.Label570)
        Me.Gpb_gm1022.Controls.Add(Me.Label571)
        Me.Gpb_gm1022.Controls.Add(Me.Txt_gm1059)
        Me.Gpb_gm1022.Controls.Add(Me.Label572)
        Me.Gpb_gm1022.Controls.Add(Me.Label573)
        Me.Gpb_gm1022.Controls.Add(Me.Label574)
        Me.Gpb_gm1022.Controls.Add(Me.Label575)
        Me.Gpb_gm1022.Controls.Add(Me.Txt_gm1056)
        Me.Gpb_gm1022.Controls.Add(Me.Txt_gm1057)
        Me.Gpb_gm1022.Controls.Add(Me.Txt_gm1058)
        Me.Gpb_gm1022.Location = New System.Drawing.Point(521, 358)
        Me.Gpb_gm1022.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1022.Name = "Gpb_gm1022"
        Me.Gpb_gm1022.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1022.Size = New System.Drawing.Size(384, 161)
        Me.Gpb_gm1022.TabIndex = 3
        Me.Gpb_gm1022.TabStop = False
        Me.Gpb_gm1022.Text = "中性化による鉄筋腐食"
        'Label588
        Me.Label588.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label588.Location = New System.Drawing.Point(31, 86)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(8, 10)
        Me.Label588.TabIndex = 42
        Me.Label588.Text = "e"
        'Label587
        Me.Label587.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label587.Location = New System.Drawing.Point(32, 58)
        Me.Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(8, 14)
        Me.Label587.TabIndex = 41
        Me.Label587.Text = "p"
        'Label586
        Me.Label586.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label586.Location = New System.Drawing.Point(31, 34)
        Me.Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(19, 11)
        Me.Label586.TabIndex = 40
        Me.Label586.Text = "cb"
        'Label585
        Me.Label585.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label585.Location = New System.Drawing.Point(35, 139)
        Me.Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(8, 10)
        Me.Label585.TabIndex = 39
        Me.Label585.Text = "k"
        'Label584
        Me.Label584.Location = New System.Drawing.Point(245, 138)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(44, 15)
        Me.Label584.TabIndex = 38
        Me.Label584.Text = "(mm)"
        'Label583
        Me.Label583.Location = New System.Drawing.Point(245, 109)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(44, 15)
        Me.Label583.TabIndex = 37
        Me.Label583.Text = "(mm)"
        'Label566
        Me.Label566.Location = New System.Drawing.Point(60, 134)
        Me.Label566.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(99, 16)
        Me.Label566.TabIndex = 36
        Me.Label566.Text = "中性化残り"
        'Label567
        Me.Label567.Location = New System.Drawing.Point(57, 110)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(112, 15)
        Me.Label567.TabIndex = 35
        Me.Label567.Text = "かぶりの設計値"
        'Label568
        Me.Label568.Location = New System.Drawing.Point(56, 75)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(223, 31)
        Me.Label568.TabIndex = 34
        Me.Label568.Text = "コンクリートの中性化速度係数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予測値の精度に関する安全計数"
        'Label569
        Me.Label569.Location = New System.Drawing.Point(57, 55)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(191, 19)
        Me.Label569.TabIndex = 33
        Me.Label569.Text = "環境作用の程度を表す係数"
        'Txt_gm1055
        Me.Txt_gm1055.Location = New System.Drawing.Point(291, 24)
        Me.Txt_gm1055.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1055.Name = "Txt_gm1055"
        Me.Txt_gm1055.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1055.TabIndex = 0
        'Label570
        Me.Label570.Location = New System.Drawing.Point(55, 19)
        Me.Label570.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(191, 31)
        Me.Label570.TabIndex = 32
        Me.Label570.Text = "中性化深さの設計用値の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ばらつきを考慮した部分係数"
        'Label571
        Me.Label571.AutoSize = True
        Me.Label571.Location = New System.Drawing.Point(24, 132)
        Me.Label571.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(15, 15)
        Me.Label571.TabIndex = 27
        Me.Label571.Text = "c"
        'Txt_gm1059
        Me.Txt_gm1059.Location = New System.Drawing.Point(291, 129)
        Me.Txt_gm1059.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1059.Name = "Txt_gm1059"
        Me.Txt_gm1059.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1059.TabIndex = 4
        'Label572
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(24, 108)
        Me.Label572.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(15, 15)
        Me.Label572.TabIndex = 26
        Me.Label572.Text = "c"
        'Label573
        Me.Label573.AutoSize = True
        Me.Label573.Location = New System.Drawing.Point(19, 26)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(22, 15)
        Me.Label573.TabIndex = 24
        Me.Label573.Text = "γ"
        'Label574
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(19, 54)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(22, 15)
        Me.Label574.TabIndex = 25
        Me.Label574.Text = "β"
        'Label575
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(19, 80)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(22, 15)
        Me.Label575.TabIndex = 26
        Me.Label575.Text = "γ"
        'Txt_gm1056
        Me.Txt_gm1056.Location = New System.Drawing.Point(291, 50)
        Me.Txt_gm1056.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1056.Name = "Txt_gm1056"
        Me.Txt_gm1056.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1056.TabIndex = 1
        'Txt_gm1057
        Me.Txt_gm1057.Location = New System.Drawing.Point(291, 76)
        Me.Txt_gm1057.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1057.Name = "Txt_gm1057"
        Me.Txt_gm1057.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1057.TabIndex = 2
        'Txt_gm1058
        Me.Txt_gm1058.Location = New System.Drawing.Point(291, 102)
        Me.Txt_gm1058.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1058.Name = "Txt_gm1058"
        Me.Txt_gm1058.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm1058.TabIndex = 3
        'Gpb_gm1021
        Me.Gpb_gm1021.Controls.Add(Me.Opt_gm1001)
        Me.Gpb_gm1021.Controls.Add(Me.Opt_gm1000)
        Me.Gpb_gm1021.Location = New System.Drawing.Point(17, 19)
        Me.Gpb_gm1021.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1021.Name = "Gpb_gm1021"
        Me.Gpb_gm1021.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1021.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm1021.TabIndex = 2
        Me.Gpb_gm1021.TabStop = False
        Me.Gpb_gm1021.Text = "塩化物イオン濃度の照査方法"
        'Opt_gm1001
        Me.Opt_gm1001.AutoSize = True
        Me.Opt_gm1001.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1001.Name = "Opt_gm1001"
        Me.Opt_gm1001.Size = New System.Drawing.Size(168, 19)
        Me.Opt_gm1001.TabIndex = 1
        Me.Opt_gm1001.TabStop = True
        Me.Opt_gm1001.Text = "経過年数の関係を計算"
        Me.Opt_gm1001.UseVisualStyleBackColor = True
        'Opt_gm1000
        Me.Opt_gm1000.AutoSize = True
        Me.Opt_gm1000.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm1000.Name = "Opt_gm1000"
        Me.Opt_gm1000.Size = New System.Drawing.Size(162, 19)
        Me.Opt_gm1000.TabIndex = 0
        Me.Opt_gm1000.TabStop = True
        Me.Opt_gm1000.Text = "経時変化の検討を行う"
        Me.Opt_gm1000.UseVisualStyleBackColor = True
        'GridofWsg0
        Me.GridofWsg0.GARDENIA_Cell_Col_Flg = True
        Me.GridofWsg0.GARDENIA_Cell_EditFlg = True
        Me.GridofWsg0.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWsg0.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWsg0.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWsg0.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWsg0.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWsg0.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWsg0.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWsg0.GARDENIA_EnterFlg = False
        Me.GridofWsg0.GARDENIA_GridName = ""
        Me.GridofWsg0.GARDENIA_Gyo_CFlg = False
        Me.GridofWsg0.GARDENIA_Gyo_Nmax = 0
        Me.GridofWsg0.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWsg0.GARDENIA_HelpMsgFlag = False
        Me.GridofWsg0.Gardenia_Img_Click_Flg = True
        Me.GridofWsg0.GARDENIA_Img_Enb_Change = 0
        Me.GridofWsg0.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWsg0.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWsg0.GARDENIA_LineMenuFlag = False
        Me.GridofWsg0.GARDENIA_LineNoFlag = False
        Me.GridofWsg0.GARDENIA_RowCount = 0
        Me.GridofWsg0.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWsg0.AllowUserToAddRows = False
        Me.GridofWsg0.AllowUserToDeleteRows = False
        Me.GridofWsg0.AllowUserToResizeColumns = False
        Me.GridofWsg0.AllowUserToResizeRows = False
        Me.GridofWsg0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWsg0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofWsg0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWsg0.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofWsg0.Location = New System.Drawing.Point(57, 154)
        Me.GridofWsg0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWsg0.Name = "GridofWsg0"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWsg0.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofWsg0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWsg0.RowTemplate.Height = 18
        Me.GridofWsg0.ShowCellToolTips = False
        Me.GridofWsg0.Size = New System.Drawing.Size(615, 143)
        Me.GridofWsg0.StandardTab = True
        Me.GridofWsg0.TabIndex = 24
        'GridofWsg2
        Me.GridofWsg2.GARDENIA_Cell_Col_Flg = True
        Me.GridofWsg2.GARDENIA_Cell_EditFlg = True
        Me.GridofWsg2.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWsg2.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWsg2.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWsg2.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWsg2.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWsg2.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWsg2.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWsg2.GARDENIA_EnterFlg = False
        Me.GridofWsg2.GARDENIA_GridName = ""
        Me.GridofWsg2.GARDENIA_Gyo_CFlg = False
        Me.GridofWsg2.GARDENIA_Gyo_Nmax = 0
        Me.GridofWsg2.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWsg2.GARDENIA_HelpMsgFlag = False
        Me.GridofWsg2.Gardenia_Img_Click_Flg = True
        Me.GridofWsg2.GARDENIA_Img_Enb_Change = 0
        Me.GridofWsg2.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWsg2.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWsg2.GARDENIA_LineMenuFlag = False
        Me.GridofWsg2.GARDENIA_LineNoFlag = False
        Me.GridofWsg2.GARDENIA_RowCount = 0
        Me.GridofWsg2.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWsg2.AllowUserToAddRows = False
        Me.GridofWsg2.AllowUserToDeleteRows = False
        Me.GridofWsg2.AllowUserToResizeColumns = False
        Me.GridofWsg2.AllowUserToResizeRows = False
        Me.GridofWsg2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWsg2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofWsg2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWsg2.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofWsg2.Location = New System.Drawing.Point(315, 154)
        Me.GridofWsg2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWsg2.Name = "GridofWsg2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWsg2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofWsg2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWsg2.RowTemplate.Height = 18
        Me.GridofWsg2.ShowCellToolTips = False
        Me.GridofWsg2.Size = New System.Drawing.Size(456, 143)
        Me.GridofWsg2.StandardTab = True
        Me.GridofWsg2.TabIndex = 25
        'GridofWsg1
        Me.GridofWsg1.GARDENIA_Cell_Col_Flg = True
        Me.GridofWsg1.GARDENIA_Cell_EditFlg = True
        Me.GridofWsg1.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWsg1.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWsg1.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWsg1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWsg1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWsg1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWsg1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWsg1.GARDENIA_EnterFlg = False
        Me.GridofWsg1.GARDENIA_GridName = ""
        Me.GridofWsg1.GARDENIA_Gyo_CFlg = False
        Me.GridofWsg1.GARDENIA_Gyo_Nmax = 0
        Me.GridofWsg1.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWsg1.GARDENIA_HelpMsgFlag = False
        Me.GridofWsg1.Gardenia_Img_Click_Flg = True
        Me.GridofWsg1.GARDENIA_Img_Enb_Change = 0
        Me.GridofWsg1.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWsg1.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWsg1.GARDENIA_LineMenuFlag = False
        Me.GridofWsg1.GARDENIA_LineNoFlag = False
        Me.GridofWsg1.GARDENIA_RowCount = 0
        Me.GridofWsg1.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWsg1.AllowUserToAddRows = False
        Me.GridofWsg1.AllowUserToDeleteRows = False
        Me.GridofWsg1.AllowUserToResizeColumns = False
        Me.GridofWsg1.AllowUserToResizeRows = False
        Me.GridofWsg1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWsg1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofWsg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWsg1.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofWsg1.Location = New System.Drawing.Point(331, 154)
        Me.GridofWsg1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWsg1.Name = "GridofWsg1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWsg1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofWsg1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWsg1.RowTemplate.Height = 18
        Me.GridofWsg1.ShowCellToolTips = False
        Me.GridofWsg1.Size = New System.Drawing.Size(548, 142)
        Me.GridofWsg1.StandardTab = True
        Me.GridofWsg1.TabIndex = 26
        'Tab_P082
        Me.Tab_P082.Controls.Add(Me.Label195)
        Me.Tab_P082.Controls.Add(Me.Panel91)
        Me.Tab_P082.Controls.Add(Me.Gpb_gm1040)
        Me.Tab_P082.Controls.Add(Me.Bt_Help102)
        Me.Tab_P082.Controls.Add(Me.Gpb_gm1041)
        Me.Tab_P082.Controls.Add(Me.GridofWhg2)
        Me.Tab_P082.Controls.Add(Me.GridofWhg1)
        Me.Tab_P082.Controls.Add(Me.GridofWhg0)
        Me.Tab_P082.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P082.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P082.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P082.Name = "Tab_P082"
        Me.Tab_P082.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P082.TabIndex = 2
        Me.Tab_P082.Text = "疲労検討"
        Me.Tab_P082.UseVisualStyleBackColor = True
        'Label195
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Blue
        Me.Label195.Location = New System.Drawing.Point(391, 35)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(225, 15)
        Me.Label195.TabIndex = 28
        Me.Label195.Text = "※最高波高ランクから設定して下さい"
        'Panel91
        Me.Panel91.Controls.Add(Me.Label315)
        Me.Panel91.Controls.Add(Me.Txt_gm1072)
        Me.Panel91.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel91.Location = New System.Drawing.Point(16, 31)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(332, 28)
        Me.Panel91.TabIndex = 25
        'Label315
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(9, 6)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(169, 15)
        Me.Label315.TabIndex = 17
        Me.Label315.Text = "検討潮位（共通項目） (m)"
        'Txt_gm1072
        Me.Txt_gm1072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm1072.Location = New System.Drawing.Point(215, 1)
        Me.Txt_gm1072.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1072.Name = "Txt_gm1072"
        Me.Txt_gm1072.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm1072.TabIndex = 0
        'Gpb_gm1040
        Me.Gpb_gm1040.Controls.Add(Me.Label323)
        Me.Gpb_gm1040.Controls.Add(Me.Label324)
        Me.Gpb_gm1040.Controls.Add(Me.Txt_gm1073)
        Me.Gpb_gm1040.Controls.Add(Me.Label196)
        Me.Gpb_gm1040.Controls.Add(Me.Label198)
        Me.Gpb_gm1040.Controls.Add(Me.Txt_gm1071)
        Me.Gpb_gm1040.Controls.Add(Me.Label199)
        Me.Gpb_gm1040.Controls.Add(Me.Txt_gm1070)
        Me.Gpb_gm1040.Controls.Add(Me.Label200)
        Me.Gpb_gm1040.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1040.Location = New System.Drawing.Point(706, 59)
        Me.Gpb_gm1040.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1040.Name = "Gpb_gm1040"
        Me.Gpb_gm1040.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1040.Size = New System.Drawing.Size(209, 104)
        Me.Gpb_gm1040.TabIndex = 2
        Me.Gpb_gm1040.TabStop = False
        Me.Gpb_gm1040.Text = "波圧の補正係数（共通項目）"
        Me.Gpb_gm1040.Visible = False
        'Label323
        Me.Label323.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label323.Location = New System.Drawing.Point(55, 82)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(21, 14)
        Me.Label323.TabIndex = 22
        Me.Label323.Text = "0"
        'Label324
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(39, 76)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(22, 15)
        Me.Label324.TabIndex = 21
        Me.Label324.Text = "λ"
        'Txt_gm1073
        Me.Txt_gm1073.Location = New System.Drawing.Point(85, 72)
        Me.Txt_gm1073.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1073.Name = "Txt_gm1073"
        Me.Txt_gm1073.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm1073.TabIndex = 20
        'Label196
        Me.Label196.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label196.Location = New System.Drawing.Point(55, 56)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(8, 11)
        Me.Label196.TabIndex = 19
        Me.Label196.Text = "2"
        'Label198
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(39, 50)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(22, 15)
        Me.Label198.TabIndex = 18
        Me.Label198.Text = "λ"
        'Txt_gm1071
        Me.Txt_gm1071.Location = New System.Drawing.Point(85, 46)
        Me.Txt_gm1071.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1071.Name = "Txt_gm1071"
        Me.Txt_gm1071.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm1071.TabIndex = 1
        'Label199
        Me.Label199.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label199.Location = New System.Drawing.Point(53, 30)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(8, 11)
        Me.Label199.TabIndex = 16
        Me.Label199.Text = "1"
        'Txt_gm1070
        Me.Txt_gm1070.Location = New System.Drawing.Point(85, 20)
        Me.Txt_gm1070.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm1070.Name = "Txt_gm1070"
        Me.Txt_gm1070.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm1070.TabIndex = 0
        'Label200
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(37, 24)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(22, 15)
        Me.Label200.TabIndex = 14
        Me.Label200.Text = "λ"
        'Bt_Help102
        Me.Bt_Help102.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help102.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help102.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help102.Name = "Bt_Help102"
        Me.Bt_Help102.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help102.TabIndex = 24
        Me.Bt_Help102.Text = "ヘルプ"
        Me.Bt_Help102.UseVisualStyleBackColor = True
        'Gpb_gm1041
        Me.Gpb_gm1041.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1041.Location = New System.Drawing.Point(706, 175)
        Me.Gpb_gm1041.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1041.Name = "Gpb_gm1041"
        Me.Gpb_gm1041.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1041.Size = New System.Drawing.Size(209, 54)
        Me.Gpb_gm1041.TabIndex = 3
        Me.Gpb_gm1041.TabStop = False
        Me.Gpb_gm1041.Text = "検討潮位（共通項目）"
        Me.Gpb_gm1041.Visible = False
        'GridofWhg2
        Me.GridofWhg2.GARDENIA_Cell_Col_Flg = True
        Me.GridofWhg2.GARDENIA_Cell_EditFlg = True
        Me.GridofWhg2.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWhg2.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWhg2.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWhg2.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWhg2.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWhg2.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWhg2.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWhg2.GARDENIA_EnterFlg = False
        Me.GridofWhg2.GARDENIA_GridName = ""
        Me.GridofWhg2.GARDENIA_Gyo_CFlg = False
        Me.GridofWhg2.GARDENIA_Gyo_Nmax = 0
        Me.GridofWhg2.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWhg2.GARDENIA_HelpMsgFlag = False
        Me.GridofWhg2.Gardenia_Img_Click_Flg = True
        Me.GridofWhg2.GARDENIA_Img_Enb_Change = 0
        Me.GridofWhg2.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWhg2.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWhg2.GARDENIA_LineMenuFlag = False
        Me.GridofWhg2.GARDENIA_LineNoFlag = False
        Me.GridofWhg2.GARDENIA_RowCount = 0
        Me.GridofWhg2.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWhg2.AllowUserToAddRows = False
        Me.GridofWhg2.AllowUserToDeleteRows = False
        Me.GridofWhg2.AllowUserToResizeColumns = False
        Me.GridofWhg2.AllowUserToResizeRows = False
        Me.GridofWhg2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWhg2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofWhg2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWhg2.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofWhg2.Location = New System.Drawing.Point(55, 65)
        Me.GridofWhg2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWhg2.Name = "GridofWhg2"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWhg2.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofWhg2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWhg2.RowTemplate.Height = 18
        Me.GridofWhg2.ShowCellToolTips = False
        Me.GridofWhg2.Size = New System.Drawing.Size(551, 364)
        Me.GridofWhg2.StandardTab = True
        Me.GridofWhg2.TabIndex = 1
        'GridofWhg1
        Me.GridofWhg1.GARDENIA_Cell_Col_Flg = True
        Me.GridofWhg1.GARDENIA_Cell_EditFlg = True
        Me.GridofWhg1.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWhg1.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWhg1.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWhg1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWhg1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWhg1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWhg1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWhg1.GARDENIA_EnterFlg = False
        Me.GridofWhg1.GARDENIA_GridName = ""
        Me.GridofWhg1.GARDENIA_Gyo_CFlg = False
        Me.GridofWhg1.GARDENIA_Gyo_Nmax = 0
        Me.GridofWhg1.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWhg1.GARDENIA_HelpMsgFlag = False
        Me.GridofWhg1.Gardenia_Img_Click_Flg = True
        Me.GridofWhg1.GARDENIA_Img_Enb_Change = 0
        Me.GridofWhg1.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWhg1.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWhg1.GARDENIA_LineMenuFlag = False
        Me.GridofWhg1.GARDENIA_LineNoFlag = False
        Me.GridofWhg1.GARDENIA_RowCount = 0
        Me.GridofWhg1.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWhg1.AllowUserToAddRows = False
        Me.GridofWhg1.AllowUserToDeleteRows = False
        Me.GridofWhg1.AllowUserToResizeColumns = False
        Me.GridofWhg1.AllowUserToResizeRows = False
        Me.GridofWhg1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWhg1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofWhg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWhg1.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofWhg1.Location = New System.Drawing.Point(31, 65)
        Me.GridofWhg1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWhg1.Name = "GridofWhg1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWhg1.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofWhg1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWhg1.RowTemplate.Height = 18
        Me.GridofWhg1.ShowCellToolTips = False
        Me.GridofWhg1.Size = New System.Drawing.Size(619, 364)
        Me.GridofWhg1.StandardTab = True
        Me.GridofWhg1.TabIndex = 1
        'GridofWhg0
        Me.GridofWhg0.GARDENIA_Cell_Col_Flg = True
        Me.GridofWhg0.GARDENIA_Cell_EditFlg = True
        Me.GridofWhg0.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWhg0.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWhg0.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWhg0.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWhg0.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWhg0.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWhg0.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWhg0.GARDENIA_EnterFlg = False
        Me.GridofWhg0.GARDENIA_GridName = ""
        Me.GridofWhg0.GARDENIA_Gyo_CFlg = False
        Me.GridofWhg0.GARDENIA_Gyo_Nmax = 0
        Me.GridofWhg0.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWhg0.GARDENIA_HelpMsgFlag = False
        Me.GridofWhg0.Gardenia_Img_Click_Flg = True
        Me.GridofWhg0.GARDENIA_Img_Enb_Change = 0
        Me.GridofWhg0.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWhg0.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWhg0.GARDENIA_LineMenuFlag = False
        Me.GridofWhg0.GARDENIA_LineNoFlag = False
        Me.GridofWhg0.GARDENIA_RowCount = 0
        Me.GridofWhg0.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWhg0.AllowUserToAddRows = False
        Me.GridofWhg0.AllowUserToDeleteRows = False
        Me.GridofWhg0.AllowUserToResizeColumns = False
        Me.GridofWhg0.AllowUserToResizeRows = False
        Me.GridofWhg0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWhg0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofWhg0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWhg0.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofWhg0.Location = New System.Drawing.Point(9, 65)
        Me.GridofWhg0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWhg0.Name = "GridofWhg0"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWhg0.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofWhg0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWhg0.RowTemplate.Height = 18
        Me.GridofWhg0.ShowCellToolTips = False
        Me.GridofWhg0.Size = New System.Drawing.Size(689, 364)
        Me.GridofWhg0.StandardTab = True
        Me.GridofWhg0.TabIndex = 1
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 676)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1044, 22)
        Me.StatusStrip1.TabIndex = 22
        Me.StatusStrip1.Text = "StatusStrip1"
        'tssl1
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'tssl2
        Me.tssl2.Name = "tssl2"
        Me.tssl2.Size = New System.Drawing.Size(905, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'frmTabGnk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 698)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C008)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabGnk"
        Me.Text = "限界状態"
        Me.Tab_C008.ResumeLayout(False)
        Me.Tab_P080.ResumeLayout(False)
        Me.Gpb_gm1050.ResumeLayout(False)
        Me.Gpb_gm1050.PerformLayout()
        Me.Gpb_gm1054.ResumeLayout(False)
        Me.Gpb_gm1054.PerformLayout()
        Me.Gpb_gm1053.ResumeLayout(False)
        Me.Gpb_gm1053.PerformLayout()
        Me.Gpb_gm1052.ResumeLayout(False)
        Me.Gpb_gm1052.PerformLayout()
        Me.Gpb_gm1051.ResumeLayout(False)
        Me.Gpb_gm1051.PerformLayout()
        Me.Gpb_gm1005.ResumeLayout(False)
        Me.Gpb_gm1005.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Pnl_gm1006.ResumeLayout(False)
        Me.Pnl_gm1006.PerformLayout()
        Me.Gpb_gm1001.ResumeLayout(False)
        Me.Gpb_gm1001.PerformLayout()
        Me.Gpb_gm1000.ResumeLayout(False)
        Me.Gpb_gm1000.PerformLayout()
        Me.Pnl_gm1002.ResumeLayout(False)
        Me.Pnl_gm1002.PerformLayout()
        Me.Pnl_gm1001.ResumeLayout(False)
        Me.Pnl_gm1001.PerformLayout()
        Me.Pnl_gm1000.ResumeLayout(False)
        Me.Pnl_gm1000.PerformLayout()
        Me.Gpb_gm1004.ResumeLayout(False)
        Me.Gpb_gm1004.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Gpb_gm1003.ResumeLayout(False)
        Me.Gpb_gm1003.PerformLayout()
        Me.Pnl_gm1005.ResumeLayout(False)
        Me.Pnl_gm1005.PerformLayout()
        Me.Pnl_gm1004.ResumeLayout(False)
        Me.Pnl_gm1004.PerformLayout()
        Me.Pnl_gm1003.ResumeLayout(False)
        Me.Pnl_gm1003.PerformLayout()
        Me.Gpb_gm1002.ResumeLayout(False)
        Me.Gpb_gm1002.PerformLayout()
        Me.Tab_P081.ResumeLayout(False)
        Me.Gpb_gm1011.ResumeLayout(False)
        Me.Gpb_gm1011.PerformLayout()
        Me.Pnl_gm1010.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Gpb_gm1010.ResumeLayout(False)
        Me.Gpb_gm1010.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Gpb_gm1020.ResumeLayout(False)
        Me.Pnl_gm1020.ResumeLayout(False)
        Me.Pnl_gm1020.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Gpb_gm1023.ResumeLayout(False)
        Me.Gpb_gm1023.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Gpb_gm1026.ResumeLayout(False)
        Me.Gpb_gm1026.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Gpb_gm1025.ResumeLayout(False)
        Me.Gpb_gm1025.PerformLayout()
        Me.Gpb_gm1024.ResumeLayout(False)
        Me.Gpb_gm1024.PerformLayout()
        Me.Gpb_gm1022.ResumeLayout(False)
        Me.Gpb_gm1022.PerformLayout()
        Me.Gpb_gm1021.ResumeLayout(False)
        Me.Gpb_gm1021.PerformLayout()
        CType(Me.GridofWsg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofWsg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofWsg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P082.ResumeLayout(False)
        Me.Tab_P082.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Gpb_gm1040.ResumeLayout(False)
        Me.Gpb_gm1040.PerformLayout()
        CType(Me.GridofWhg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofWhg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofWhg0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
