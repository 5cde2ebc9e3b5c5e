Partial Class frmTabCal
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Me.Tab_C007 = New System.Windows.Forms.TabControl()
        Me.Tab_P070 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0920 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0936 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0935 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0913 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0917 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0916 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0914 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0919 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0926 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0924 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0925 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0011 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0918 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0019 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0020 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0502 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0934 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0929 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0927 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0928 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0010 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0016 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0015 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0021 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0024 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0023 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0916 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0919 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0918 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0504 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0508 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0507 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0900 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0901 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0900 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0905 = New System.Windows.Forms.GroupBox()
        Me.GridofD_Pos = New AEC_GRID()
        Me.Bt_Help090 = New System.Windows.Forms.Button()
        Me.Gpb_gm0911 = New System.Windows.Forms.GroupBox()
        Me.GridofCalJoken = New AEC_GRID()
        Me.Tab_P071 = New System.Windows.Forms.TabPage()
        Me.Bt_Help091 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0904 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0901 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_gm0900 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Gpb_gm0903 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0907 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0906 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0917 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0921 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0920 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0901 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0903 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0902 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0902 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0904 = New System.Windows.Forms.CheckBox()
        Me.Opt_gm0905 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0904 = New System.Windows.Forms.RadioButton()
        Me.Tab_P072 = New System.Windows.Forms.TabPage()
        Me.GridofKuiSeko = New AEC_GRID()
        Me.Gpb_gm0503 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Opt_gm0931 = New System.Windows.Forms.RadioButton()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Opt_gm0933 = New System.Windows.Forms.RadioButton()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Opt_gm0932 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0930 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0915 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0923 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0922 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help092 = New System.Windows.Forms.Button()
        Me.Gpb_gm0501 = New System.Windows.Forms.GroupBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Opt_gm0525 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0524 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0523 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0522 = New System.Windows.Forms.RadioButton()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Opt_gm0521 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0520 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0500 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0504 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0502 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0501 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0503 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0500 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0909 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0913 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0912 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0906 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0908 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0911 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0910 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0907 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0909 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0908 = New System.Windows.Forms.RadioButton()
        Me.Tab_P073 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0912 = New System.Windows.Forms.GroupBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Txt_gm0906 = New System.Windows.Forms.TextBox()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Opt_gm0915 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0914 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help093 = New System.Windows.Forms.Button()
        Me.Pic_gm0900 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0910 = New System.Windows.Forms.GroupBox()
        Me.Lbl_KuiTou_Masi = New System.Windows.Forms.Label()
        Me.Chk_Masi_Mom = New System.Windows.Forms.CheckBox()
        Me.Chk_Masi_Jiku = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0903 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0902 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0901 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0900 = New System.Windows.Forms.CheckBox()
        Me.GridofKuiTob = New AEC_GRID()
        Me.Tab_P074 = New System.Windows.Forms.TabPage()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C007.SuspendLayout()
        Me.Tab_P070.SuspendLayout()
        Me.Gpb_gm0920.SuspendLayout()
        Me.Gpb_gm0913.SuspendLayout()
        Me.Gpb_gm0914.SuspendLayout()
        Me.Gpb_gm0919.SuspendLayout()
        Me.Gpb_gm0011.SuspendLayout()
        Me.Gpb_gm0918.SuspendLayout()
        Me.Gpb_gm0502.SuspendLayout()
        Me.Gpb_gm0010.SuspendLayout()
        Me.Gpb_gm0021.SuspendLayout()
        Me.Gpb_gm0916.SuspendLayout()
        Me.Gpb_gm0504.SuspendLayout()
        Me.Gpb_gm0900.SuspendLayout()
        Me.Gpb_gm0905.SuspendLayout()
        CType(Me.GridofD_Pos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0911.SuspendLayout()
        CType(Me.GridofCalJoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P071.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Gpb_gm0904.SuspendLayout()
        Me.Gpb_gm0903.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Gpb_gm0917.SuspendLayout()
        Me.Gpb_gm0901.SuspendLayout()
        Me.Gpb_gm0902.SuspendLayout()
        Me.Tab_P072.SuspendLayout()
        CType(Me.GridofKuiSeko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0503.SuspendLayout()
        Me.Gpb_gm0915.SuspendLayout()
        Me.Gpb_gm0501.SuspendLayout()
        Me.Gpb_gm0500.SuspendLayout()
        Me.Gpb_gm0909.SuspendLayout()
        Me.Gpb_gm0906.SuspendLayout()
        Me.Gpb_gm0908.SuspendLayout()
        Me.Gpb_gm0907.SuspendLayout()
        Me.Tab_P073.SuspendLayout()
        Me.Gpb_gm0912.SuspendLayout()
        CType(Me.Pic_gm0900, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0910.SuspendLayout()
        CType(Me.GridofKuiTob, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C007
        '
        Me.Tab_C007.Controls.Add(Me.Tab_P070)
        Me.Tab_C007.Controls.Add(Me.Tab_P071)
        Me.Tab_C007.Controls.Add(Me.Tab_P072)
        Me.Tab_C007.Controls.Add(Me.Tab_P073)
        Me.Tab_C007.Controls.Add(Me.Tab_P074)
        Me.Tab_C007.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C007.Location = New System.Drawing.Point(35, 33)
        Me.Tab_C007.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C007.Name = "Tab_C007"
        Me.Tab_C007.SelectedIndex = 0
        Me.Tab_C007.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C007.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C007.TabIndex = 20
        '
        'Tab_P070
        '
        Me.Tab_P070.Controls.Add(Me.Gpb_gm0920)
        Me.Tab_P070.Controls.Add(Me.Gpb_gm0913)
        Me.Tab_P070.Controls.Add(Me.Gpb_gm0914)
        Me.Tab_P070.Controls.Add(Me.Bt_Help090)
        Me.Tab_P070.Controls.Add(Me.Gpb_gm0911)
        Me.Tab_P070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P070.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P070.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P070.Name = "Tab_P070"
        Me.Tab_P070.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P070.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P070.TabIndex = 0
        Me.Tab_P070.Text = "条件その1"
        Me.Tab_P070.UseVisualStyleBackColor = True
        '
        'Gpb_gm0920
        '
        Me.Gpb_gm0920.Controls.Add(Me.Opt_gm0936)
        Me.Gpb_gm0920.Controls.Add(Me.Opt_gm0935)
        Me.Gpb_gm0920.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0920.Location = New System.Drawing.Point(721, 62)
        Me.Gpb_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0920.Name = "Gpb_gm0920"
        Me.Gpb_gm0920.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0920.Size = New System.Drawing.Size(188, 84)
        Me.Gpb_gm0920.TabIndex = 23
        Me.Gpb_gm0920.TabStop = False
        Me.Gpb_gm0920.Text = "加速度応答スペクトルによる設計震度の適用"
        '
        'Opt_gm0936
        '
        Me.Opt_gm0936.AutoSize = True
        Me.Opt_gm0936.Location = New System.Drawing.Point(16, 59)
        Me.Opt_gm0936.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0936.Name = "Opt_gm0936"
        Me.Opt_gm0936.Size = New System.Drawing.Size(157, 19)
        Me.Opt_gm0936.TabIndex = 3
        Me.Opt_gm0936.TabStop = True
        Me.Opt_gm0936.Text = "単杭、複杭ともに有効"
        Me.Opt_gm0936.UseVisualStyleBackColor = True
        '
        'Opt_gm0935
        '
        Me.Opt_gm0935.AutoSize = True
        Me.Opt_gm0935.Location = New System.Drawing.Point(16, 35)
        Me.Opt_gm0935.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0935.Name = "Opt_gm0935"
        Me.Opt_gm0935.Size = New System.Drawing.Size(140, 19)
        Me.Opt_gm0935.TabIndex = 2
        Me.Opt_gm0935.TabStop = True
        Me.Opt_gm0935.Text = "複杭構造のみ有効"
        Me.Opt_gm0935.UseVisualStyleBackColor = True
        '
        'Gpb_gm0913
        '
        Me.Gpb_gm0913.Controls.Add(Me.Opt_gm0917)
        Me.Gpb_gm0913.Controls.Add(Me.Opt_gm0916)
        Me.Gpb_gm0913.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0913.Location = New System.Drawing.Point(555, 75)
        Me.Gpb_gm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0913.Name = "Gpb_gm0913"
        Me.Gpb_gm0913.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0913.Size = New System.Drawing.Size(155, 71)
        Me.Gpb_gm0913.TabIndex = 17
        Me.Gpb_gm0913.TabStop = False
        Me.Gpb_gm0913.Text = "杭中心位置－組杭"
        '
        'Opt_gm0917
        '
        Me.Opt_gm0917.AutoSize = True
        Me.Opt_gm0917.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0917.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0917.Name = "Opt_gm0917"
        Me.Opt_gm0917.Size = New System.Drawing.Size(120, 19)
        Me.Opt_gm0917.TabIndex = 3
        Me.Opt_gm0917.TabStop = True
        Me.Opt_gm0917.Text = "複数本で考える"
        Me.Opt_gm0917.UseVisualStyleBackColor = True
        '
        'Opt_gm0916
        '
        Me.Opt_gm0916.AutoSize = True
        Me.Opt_gm0916.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0916.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0916.Name = "Opt_gm0916"
        Me.Opt_gm0916.Size = New System.Drawing.Size(100, 19)
        Me.Opt_gm0916.TabIndex = 2
        Me.Opt_gm0916.TabStop = True
        Me.Opt_gm0916.Text = "１本で考える"
        Me.Opt_gm0916.UseVisualStyleBackColor = True
        '
        'Gpb_gm0914
        '
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0919)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0011)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0502)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0010)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0021)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0916)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0504)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0900)
        Me.Gpb_gm0914.Controls.Add(Me.Gpb_gm0905)
        Me.Gpb_gm0914.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0914.Location = New System.Drawing.Point(43, 151)
        Me.Gpb_gm0914.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0914.Name = "Gpb_gm0914"
        Me.Gpb_gm0914.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0914.Size = New System.Drawing.Size(866, 370)
        Me.Gpb_gm0914.TabIndex = 15
        Me.Gpb_gm0914.TabStop = False
        Me.Gpb_gm0914.Text = "変位法・フレーム計算"
        '
        'Gpb_gm0919
        '
        Me.Gpb_gm0919.Controls.Add(Me.Opt_gm0926)
        Me.Gpb_gm0919.Controls.Add(Me.Opt_gm0924)
        Me.Gpb_gm0919.Controls.Add(Me.Opt_gm0925)
        Me.Gpb_gm0919.Location = New System.Drawing.Point(359, 254)
        Me.Gpb_gm0919.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0919.Name = "Gpb_gm0919"
        Me.Gpb_gm0919.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0919.Size = New System.Drawing.Size(164, 99)
        Me.Gpb_gm0919.TabIndex = 3
        Me.Gpb_gm0919.TabStop = False
        Me.Gpb_gm0919.Text = "断面計算-自重"
        '
        'Opt_gm0926
        '
        Me.Opt_gm0926.AutoSize = True
        Me.Opt_gm0926.Location = New System.Drawing.Point(13, 69)
        Me.Opt_gm0926.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0926.Name = "Opt_gm0926"
        Me.Opt_gm0926.Size = New System.Drawing.Size(140, 19)
        Me.Opt_gm0926.TabIndex = 2
        Me.Opt_gm0926.TabStop = True
        Me.Opt_gm0926.Text = "考慮する(浮力あり)"
        Me.Opt_gm0926.UseVisualStyleBackColor = True
        '
        'Opt_gm0924
        '
        Me.Opt_gm0924.AutoSize = True
        Me.Opt_gm0924.Location = New System.Drawing.Point(13, 22)
        Me.Opt_gm0924.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0924.Name = "Opt_gm0924"
        Me.Opt_gm0924.Size = New System.Drawing.Size(91, 19)
        Me.Opt_gm0924.TabIndex = 0
        Me.Opt_gm0924.TabStop = True
        Me.Opt_gm0924.Text = "考慮しない"
        Me.Opt_gm0924.UseVisualStyleBackColor = True
        '
        'Opt_gm0925
        '
        Me.Opt_gm0925.AutoSize = True
        Me.Opt_gm0925.Location = New System.Drawing.Point(13, 45)
        Me.Opt_gm0925.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0925.Name = "Opt_gm0925"
        Me.Opt_gm0925.Size = New System.Drawing.Size(143, 19)
        Me.Opt_gm0925.TabIndex = 1
        Me.Opt_gm0925.TabStop = True
        Me.Opt_gm0925.Text = "考慮する(浮力なし)"
        Me.Opt_gm0925.UseVisualStyleBackColor = True
        '
        'Gpb_gm0011
        '
        Me.Gpb_gm0011.Controls.Add(Me.Gpb_gm0918)
        Me.Gpb_gm0011.Location = New System.Drawing.Point(196, 255)
        Me.Gpb_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Name = "Gpb_gm0011"
        Me.Gpb_gm0011.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Size = New System.Drawing.Size(159, 99)
        Me.Gpb_gm0011.TabIndex = 27
        Me.Gpb_gm0011.TabStop = False
        Me.Gpb_gm0011.Text = "断面力/応力/支持力"
        '
        'Gpb_gm0918
        '
        Me.Gpb_gm0918.Controls.Add(Me.Opt_gm0019)
        Me.Gpb_gm0918.Controls.Add(Me.Opt_gm0020)
        Me.Gpb_gm0918.Location = New System.Drawing.Point(15, 24)
        Me.Gpb_gm0918.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0918.Name = "Gpb_gm0918"
        Me.Gpb_gm0918.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0918.Size = New System.Drawing.Size(131, 66)
        Me.Gpb_gm0918.TabIndex = 2
        Me.Gpb_gm0918.TabStop = False
        Me.Gpb_gm0918.Text = "カーテン版重量"
        '
        'Opt_gm0019
        '
        Me.Opt_gm0019.AutoSize = True
        Me.Opt_gm0019.Location = New System.Drawing.Point(19, 19)
        Me.Opt_gm0019.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0019.Name = "Opt_gm0019"
        Me.Opt_gm0019.Size = New System.Drawing.Size(91, 19)
        Me.Opt_gm0019.TabIndex = 0
        Me.Opt_gm0019.TabStop = True
        Me.Opt_gm0019.Text = "考慮しない"
        Me.Opt_gm0019.UseVisualStyleBackColor = True
        '
        'Opt_gm0020
        '
        Me.Opt_gm0020.AutoSize = True
        Me.Opt_gm0020.Location = New System.Drawing.Point(19, 42)
        Me.Opt_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0020.Name = "Opt_gm0020"
        Me.Opt_gm0020.Size = New System.Drawing.Size(79, 19)
        Me.Opt_gm0020.TabIndex = 1
        Me.Opt_gm0020.TabStop = True
        Me.Opt_gm0020.Text = "考慮する"
        Me.Opt_gm0020.UseVisualStyleBackColor = True
        '
        'Gpb_gm0502
        '
        Me.Gpb_gm0502.Controls.Add(Me.Opt_gm0934)
        Me.Gpb_gm0502.Controls.Add(Me.Opt_gm0929)
        Me.Gpb_gm0502.Controls.Add(Me.Opt_gm0927)
        Me.Gpb_gm0502.Controls.Add(Me.Opt_gm0928)
        Me.Gpb_gm0502.Location = New System.Drawing.Point(194, 26)
        Me.Gpb_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0502.Name = "Gpb_gm0502"
        Me.Gpb_gm0502.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0502.Size = New System.Drawing.Size(327, 139)
        Me.Gpb_gm0502.TabIndex = 26
        Me.Gpb_gm0502.TabStop = False
        Me.Gpb_gm0502.Text = "杭の軸方向バネ定数の設定"
        '
        'Opt_gm0934
        '
        Me.Opt_gm0934.AutoSize = True
        Me.Opt_gm0934.Location = New System.Drawing.Point(15, 25)
        Me.Opt_gm0934.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0934.Name = "Opt_gm0934"
        Me.Opt_gm0934.Size = New System.Drawing.Size(232, 19)
        Me.Opt_gm0934.TabIndex = 28
        Me.Opt_gm0934.TabStop = True
        Me.Opt_gm0934.Text = "平成8年道路橋示方書による算定"
        Me.Opt_gm0934.UseVisualStyleBackColor = True
        '
        'Opt_gm0929
        '
        Me.Opt_gm0929.AutoSize = True
        Me.Opt_gm0929.Location = New System.Drawing.Point(15, 108)
        Me.Opt_gm0929.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0929.Name = "Opt_gm0929"
        Me.Opt_gm0929.Size = New System.Drawing.Size(131, 19)
        Me.Opt_gm0929.TabIndex = 2
        Me.Opt_gm0929.TabStop = True
        Me.Opt_gm0929.Text = "a = 1.0として算定"
        Me.Opt_gm0929.UseVisualStyleBackColor = True
        '
        'Opt_gm0927
        '
        Me.Opt_gm0927.AutoSize = True
        Me.Opt_gm0927.Location = New System.Drawing.Point(15, 54)
        Me.Opt_gm0927.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0927.Name = "Opt_gm0927"
        Me.Opt_gm0927.Size = New System.Drawing.Size(240, 19)
        Me.Opt_gm0927.TabIndex = 0
        Me.Opt_gm0927.TabStop = True
        Me.Opt_gm0927.Text = "平成24年道路橋示方書による算定"
        Me.Opt_gm0927.UseVisualStyleBackColor = True
        '
        'Opt_gm0928
        '
        Me.Opt_gm0928.AutoSize = True
        Me.Opt_gm0928.Location = New System.Drawing.Point(15, 81)
        Me.Opt_gm0928.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0928.Name = "Opt_gm0928"
        Me.Opt_gm0928.Size = New System.Drawing.Size(240, 19)
        Me.Opt_gm0928.TabIndex = 1
        Me.Opt_gm0928.TabStop = True
        Me.Opt_gm0928.Text = "平成29年道路橋示方書による算定"
        Me.Opt_gm0928.UseVisualStyleBackColor = True
        '
        'Gpb_gm0010
        '
        Me.Gpb_gm0010.Controls.Add(Me.Opt_gm0016)
        Me.Gpb_gm0010.Controls.Add(Me.Opt_gm0015)
        Me.Gpb_gm0010.Location = New System.Drawing.Point(12, 282)
        Me.Gpb_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Name = "Gpb_gm0010"
        Me.Gpb_gm0010.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Size = New System.Drawing.Size(173, 71)
        Me.Gpb_gm0010.TabIndex = 25
        Me.Gpb_gm0010.TabStop = False
        Me.Gpb_gm0010.Text = "曲げモーメント表"
        '
        'Opt_gm0016
        '
        Me.Opt_gm0016.AutoSize = True
        Me.Opt_gm0016.Location = New System.Drawing.Point(13, 43)
        Me.Opt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0016.Name = "Opt_gm0016"
        Me.Opt_gm0016.Size = New System.Drawing.Size(152, 19)
        Me.Opt_gm0016.TabIndex = 1
        Me.Opt_gm0016.TabStop = True
        Me.Opt_gm0016.Text = "杭頭固定／杭頭ピン"
        Me.Opt_gm0016.UseVisualStyleBackColor = True
        '
        'Opt_gm0015
        '
        Me.Opt_gm0015.AutoSize = True
        Me.Opt_gm0015.Location = New System.Drawing.Point(13, 19)
        Me.Opt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0015.Name = "Opt_gm0015"
        Me.Opt_gm0015.Size = New System.Drawing.Size(110, 19)
        Me.Opt_gm0015.TabIndex = 0
        Me.Opt_gm0015.TabStop = True
        Me.Opt_gm0015.Text = "杭頭固定のみ"
        Me.Opt_gm0015.UseVisualStyleBackColor = True
        '
        'Gpb_gm0021
        '
        Me.Gpb_gm0021.Controls.Add(Me.Opt_gm0024)
        Me.Gpb_gm0021.Controls.Add(Me.Opt_gm0023)
        Me.Gpb_gm0021.Location = New System.Drawing.Point(12, 196)
        Me.Gpb_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0021.Name = "Gpb_gm0021"
        Me.Gpb_gm0021.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0021.Size = New System.Drawing.Size(173, 71)
        Me.Gpb_gm0021.TabIndex = 24
        Me.Gpb_gm0021.TabStop = False
        Me.Gpb_gm0021.Text = "補強・補修の検討"
        '
        'Opt_gm0024
        '
        Me.Opt_gm0024.AutoSize = True
        Me.Opt_gm0024.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0024.Name = "Opt_gm0024"
        Me.Opt_gm0024.Size = New System.Drawing.Size(49, 19)
        Me.Opt_gm0024.TabIndex = 1
        Me.Opt_gm0024.TabStop = True
        Me.Opt_gm0024.Text = "する"
        Me.Opt_gm0024.UseVisualStyleBackColor = True
        '
        'Opt_gm0023
        '
        Me.Opt_gm0023.AutoSize = True
        Me.Opt_gm0023.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0023.Name = "Opt_gm0023"
        Me.Opt_gm0023.Size = New System.Drawing.Size(61, 19)
        Me.Opt_gm0023.TabIndex = 0
        Me.Opt_gm0023.TabStop = True
        Me.Opt_gm0023.Text = "しない"
        Me.Opt_gm0023.UseVisualStyleBackColor = True
        '
        'Gpb_gm0916
        '
        Me.Gpb_gm0916.Controls.Add(Me.Opt_gm0919)
        Me.Gpb_gm0916.Controls.Add(Me.Opt_gm0918)
        Me.Gpb_gm0916.Location = New System.Drawing.Point(12, 111)
        Me.Gpb_gm0916.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0916.Name = "Gpb_gm0916"
        Me.Gpb_gm0916.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0916.Size = New System.Drawing.Size(173, 71)
        Me.Gpb_gm0916.TabIndex = 2
        Me.Gpb_gm0916.TabStop = False
        Me.Gpb_gm0916.Text = "杭鋼材の断面諸元"
        '
        'Opt_gm0919
        '
        Me.Opt_gm0919.AutoSize = True
        Me.Opt_gm0919.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0919.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0919.Name = "Opt_gm0919"
        Me.Opt_gm0919.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0919.TabIndex = 3
        Me.Opt_gm0919.TabStop = True
        Me.Opt_gm0919.Text = "腐食後"
        Me.Opt_gm0919.UseVisualStyleBackColor = True
        '
        'Opt_gm0918
        '
        Me.Opt_gm0918.AutoSize = True
        Me.Opt_gm0918.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0918.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0918.Name = "Opt_gm0918"
        Me.Opt_gm0918.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0918.TabIndex = 2
        Me.Opt_gm0918.TabStop = True
        Me.Opt_gm0918.Text = "腐食前"
        Me.Opt_gm0918.UseVisualStyleBackColor = True
        '
        'Gpb_gm0504
        '
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0508)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0507)
        Me.Gpb_gm0504.Location = New System.Drawing.Point(195, 173)
        Me.Gpb_gm0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0504.Name = "Gpb_gm0504"
        Me.Gpb_gm0504.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0504.Size = New System.Drawing.Size(326, 71)
        Me.Gpb_gm0504.TabIndex = 3
        Me.Gpb_gm0504.TabStop = False
        Me.Gpb_gm0504.Text = "杭軸方向バネ定数Kvの考え方"
        '
        'Opt_gm0508
        '
        Me.Opt_gm0508.AutoSize = True
        Me.Opt_gm0508.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0508.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0508.Name = "Opt_gm0508"
        Me.Opt_gm0508.Size = New System.Drawing.Size(228, 19)
        Me.Opt_gm0508.TabIndex = 1
        Me.Opt_gm0508.TabStop = True
        Me.Opt_gm0508.Text = "充填材、補強・補修材を考慮する"
        Me.Opt_gm0508.UseVisualStyleBackColor = True
        '
        'Opt_gm0507
        '
        Me.Opt_gm0507.AutoSize = True
        Me.Opt_gm0507.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0507.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0507.Name = "Opt_gm0507"
        Me.Opt_gm0507.Size = New System.Drawing.Size(240, 19)
        Me.Opt_gm0507.TabIndex = 0
        Me.Opt_gm0507.TabStop = True
        Me.Opt_gm0507.Text = "充填材、補強・補修材を考慮しない"
        Me.Opt_gm0507.UseVisualStyleBackColor = True
        '
        'Gpb_gm0900
        '
        Me.Gpb_gm0900.Controls.Add(Me.Opt_gm0901)
        Me.Gpb_gm0900.Controls.Add(Me.Opt_gm0900)
        Me.Gpb_gm0900.Location = New System.Drawing.Point(12, 26)
        Me.Gpb_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0900.Name = "Gpb_gm0900"
        Me.Gpb_gm0900.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0900.Size = New System.Drawing.Size(173, 71)
        Me.Gpb_gm0900.TabIndex = 1
        Me.Gpb_gm0900.TabStop = False
        Me.Gpb_gm0900.Text = "杭先端支持条件"
        '
        'Opt_gm0901
        '
        Me.Opt_gm0901.AutoSize = True
        Me.Opt_gm0901.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0901.Name = "Opt_gm0901"
        Me.Opt_gm0901.Size = New System.Drawing.Size(58, 19)
        Me.Opt_gm0901.TabIndex = 3
        Me.Opt_gm0901.TabStop = True
        Me.Opt_gm0901.Text = "ヒンジ"
        Me.Opt_gm0901.UseVisualStyleBackColor = True
        '
        'Opt_gm0900
        '
        Me.Opt_gm0900.AutoSize = True
        Me.Opt_gm0900.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0900.Name = "Opt_gm0900"
        Me.Opt_gm0900.Size = New System.Drawing.Size(55, 19)
        Me.Opt_gm0900.TabIndex = 2
        Me.Opt_gm0900.TabStop = True
        Me.Opt_gm0900.Text = "自由"
        Me.Opt_gm0900.UseVisualStyleBackColor = True
        '
        'Gpb_gm0905
        '
        Me.Gpb_gm0905.Controls.Add(Me.GridofD_Pos)
        Me.Gpb_gm0905.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0905.Location = New System.Drawing.Point(535, 25)
        Me.Gpb_gm0905.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0905.Name = "Gpb_gm0905"
        Me.Gpb_gm0905.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0905.Size = New System.Drawing.Size(315, 283)
        Me.Gpb_gm0905.TabIndex = 1
        Me.Gpb_gm0905.TabStop = False
        Me.Gpb_gm0905.Text = "断面力算出位置"
        '
        'GridofD_Pos
        '
        Me.GridofD_Pos.AEC_Cell_Col_Flg = True
        Me.GridofD_Pos.AEC_Cell_EditFlg = True
        Me.GridofD_Pos.AEC_Cell_MAX_Value = 0R
        Me.GridofD_Pos.AEC_Cell_MIN_Value = 0R
        Me.GridofD_Pos.AEC_Cell_TxtEditFlg = True
        Me.GridofD_Pos.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofD_Pos.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofD_Pos.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofD_Pos.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofD_Pos.AEC_EnterFlg = False
        Me.GridofD_Pos.AEC_GridName = ""
        Me.GridofD_Pos.AEC_Gyo_CFlg = False
        Me.GridofD_Pos.AEC_Gyo_Nmax = 0
        Me.GridofD_Pos.AEC_HelpMsgCtl = Nothing
        Me.GridofD_Pos.AEC_HelpMsgFlag = False
        Me.GridofD_Pos.Aec_Img_Click_Flg = True
        Me.GridofD_Pos.AEC_Img_Enb_Change = 0
        Me.GridofD_Pos.AEC_KeyCmdDelFlg = False
        Me.GridofD_Pos.AEC_LeaveEv_Flg = 0
        Me.GridofD_Pos.AEC_LineMenuFlag = False
        Me.GridofD_Pos.AEC_LineNoFlag = False
        Me.GridofD_Pos.AEC_RowCount = 0
        Me.GridofD_Pos.AEC_SelectCellColor_Flg = False
        Me.GridofD_Pos.AllowUserToAddRows = False
        Me.GridofD_Pos.AllowUserToDeleteRows = False
        Me.GridofD_Pos.AllowUserToResizeColumns = False
        Me.GridofD_Pos.AllowUserToResizeRows = False
        Me.GridofD_Pos.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofD_Pos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofD_Pos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofD_Pos.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofD_Pos.Location = New System.Drawing.Point(25, 24)
        Me.GridofD_Pos.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofD_Pos.Name = "GridofD_Pos"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofD_Pos.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofD_Pos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofD_Pos.RowTemplate.Height = 18
        Me.GridofD_Pos.ShowCellToolTips = False
        Me.GridofD_Pos.Size = New System.Drawing.Size(272, 225)
        Me.GridofD_Pos.StandardTab = True
        Me.GridofD_Pos.TabIndex = 0
        '
        'Bt_Help090
        '
        Me.Bt_Help090.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help090.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help090.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help090.Name = "Bt_Help090"
        Me.Bt_Help090.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help090.TabIndex = 13
        Me.Bt_Help090.Text = "ヘルプ"
        Me.Bt_Help090.UseVisualStyleBackColor = True
        '
        'Gpb_gm0911
        '
        Me.Gpb_gm0911.Controls.Add(Me.GridofCalJoken)
        Me.Gpb_gm0911.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0911.Location = New System.Drawing.Point(44, 44)
        Me.Gpb_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0911.Name = "Gpb_gm0911"
        Me.Gpb_gm0911.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0911.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gpb_gm0911.Size = New System.Drawing.Size(497, 103)
        Me.Gpb_gm0911.TabIndex = 0
        Me.Gpb_gm0911.TabStop = False
        Me.Gpb_gm0911.Text = "設計震度"
        '
        'GridofCalJoken
        '
        Me.GridofCalJoken.AEC_Cell_Col_Flg = True
        Me.GridofCalJoken.AEC_Cell_EditFlg = True
        Me.GridofCalJoken.AEC_Cell_MAX_Value = 0R
        Me.GridofCalJoken.AEC_Cell_MIN_Value = 0R
        Me.GridofCalJoken.AEC_Cell_TxtEditFlg = True
        Me.GridofCalJoken.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCalJoken.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCalJoken.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCalJoken.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCalJoken.AEC_EnterFlg = False
        Me.GridofCalJoken.AEC_GridName = ""
        Me.GridofCalJoken.AEC_Gyo_CFlg = False
        Me.GridofCalJoken.AEC_Gyo_Nmax = 0
        Me.GridofCalJoken.AEC_HelpMsgCtl = Nothing
        Me.GridofCalJoken.AEC_HelpMsgFlag = False
        Me.GridofCalJoken.Aec_Img_Click_Flg = True
        Me.GridofCalJoken.AEC_Img_Enb_Change = 0
        Me.GridofCalJoken.AEC_KeyCmdDelFlg = False
        Me.GridofCalJoken.AEC_LeaveEv_Flg = 0
        Me.GridofCalJoken.AEC_LineMenuFlag = False
        Me.GridofCalJoken.AEC_LineNoFlag = False
        Me.GridofCalJoken.AEC_RowCount = 0
        Me.GridofCalJoken.AEC_SelectCellColor_Flg = False
        Me.GridofCalJoken.AllowUserToAddRows = False
        Me.GridofCalJoken.AllowUserToDeleteRows = False
        Me.GridofCalJoken.AllowUserToResizeColumns = False
        Me.GridofCalJoken.AllowUserToResizeRows = False
        Me.GridofCalJoken.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCalJoken.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofCalJoken.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCalJoken.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofCalJoken.Location = New System.Drawing.Point(24, 23)
        Me.GridofCalJoken.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCalJoken.Name = "GridofCalJoken"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCalJoken.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofCalJoken.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCalJoken.RowTemplate.Height = 18
        Me.GridofCalJoken.ShowCellToolTips = False
        Me.GridofCalJoken.Size = New System.Drawing.Size(448, 72)
        Me.GridofCalJoken.StandardTab = True
        Me.GridofCalJoken.TabIndex = 14
        '
        'Tab_P071
        '
        Me.Tab_P071.Controls.Add(Me.Bt_Help091)
        Me.Tab_P071.Controls.Add(Me.GroupBox3)
        Me.Tab_P071.Controls.Add(Me.GroupBox2)
        Me.Tab_P071.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P071.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P071.Name = "Tab_P071"
        Me.Tab_P071.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P071.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P071.TabIndex = 4
        Me.Tab_P071.Text = "条件その2"
        Me.Tab_P071.UseVisualStyleBackColor = True
        '
        'Bt_Help091
        '
        Me.Bt_Help091.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help091.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help091.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help091.Name = "Bt_Help091"
        Me.Bt_Help091.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help091.TabIndex = 22
        Me.Bt_Help091.Text = "ヘルプ"
        Me.Bt_Help091.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Gpb_gm0904)
        Me.GroupBox3.Controls.Add(Me.Gpb_gm0903)
        Me.GroupBox3.Location = New System.Drawing.Point(43, 178)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(535, 111)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "根入れ長の検討"
        '
        'Gpb_gm0904
        '
        Me.Gpb_gm0904.Controls.Add(Me.Txt_gm0901)
        Me.Gpb_gm0904.Controls.Add(Me.Label17)
        Me.Gpb_gm0904.Controls.Add(Me.Txt_gm0900)
        Me.Gpb_gm0904.Controls.Add(Me.Label18)
        Me.Gpb_gm0904.Location = New System.Drawing.Point(237, 22)
        Me.Gpb_gm0904.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0904.Name = "Gpb_gm0904"
        Me.Gpb_gm0904.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0904.Size = New System.Drawing.Size(277, 80)
        Me.Gpb_gm0904.TabIndex = 10
        Me.Gpb_gm0904.TabStop = False
        Me.Gpb_gm0904.Text = "分子Xの値"
        '
        'Txt_gm0901
        '
        Me.Txt_gm0901.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0901.Location = New System.Drawing.Point(144, 44)
        Me.Txt_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0901.Name = "Txt_gm0901"
        Me.Txt_gm0901.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0901.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 47)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 15)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "継手位置計算"
        '
        'Txt_gm0900
        '
        Me.Txt_gm0900.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0900.Location = New System.Drawing.Point(144, 20)
        Me.Txt_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0900.Name = "Txt_gm0900"
        Me.Txt_gm0900.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0900.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 24)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 15)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "根入れ長計算"
        '
        'Gpb_gm0903
        '
        Me.Gpb_gm0903.Controls.Add(Me.Opt_gm0907)
        Me.Gpb_gm0903.Controls.Add(Me.Opt_gm0906)
        Me.Gpb_gm0903.Location = New System.Drawing.Point(15, 22)
        Me.Gpb_gm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0903.Name = "Gpb_gm0903"
        Me.Gpb_gm0903.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0903.Size = New System.Drawing.Size(206, 80)
        Me.Gpb_gm0903.TabIndex = 9
        Me.Gpb_gm0903.TabStop = False
        '
        'Opt_gm0907
        '
        Me.Opt_gm0907.AutoSize = True
        Me.Opt_gm0907.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Opt_gm0907.Location = New System.Drawing.Point(16, 44)
        Me.Opt_gm0907.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0907.Name = "Opt_gm0907"
        Me.Opt_gm0907.Size = New System.Drawing.Size(185, 19)
        Me.Opt_gm0907.TabIndex = 3
        Me.Opt_gm0907.TabStop = True
        Me.Opt_gm0907.Text = "L       ≧X/βで検討"
        Me.Opt_gm0907.UseVisualStyleBackColor = True
        '
        'Opt_gm0906
        '
        Me.Opt_gm0906.AutoSize = True
        Me.Opt_gm0906.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Opt_gm0906.Location = New System.Drawing.Point(16, 20)
        Me.Opt_gm0906.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0906.Name = "Opt_gm0906"
        Me.Opt_gm0906.Size = New System.Drawing.Size(185, 19)
        Me.Opt_gm0906.TabIndex = 2
        Me.Opt_gm0906.TabStop = True
        Me.Opt_gm0906.Text = "ΣβiLi ≧X   で検討"
        Me.Opt_gm0906.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Gpb_gm0917)
        Me.GroupBox2.Controls.Add(Me.Gpb_gm0901)
        Me.GroupBox2.Controls.Add(Me.Gpb_gm0902)
        Me.GroupBox2.Location = New System.Drawing.Point(43, 48)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(535, 119)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "杭の応力照査"
        '
        'Gpb_gm0917
        '
        Me.Gpb_gm0917.Controls.Add(Me.Opt_gm0921)
        Me.Gpb_gm0917.Controls.Add(Me.Opt_gm0920)
        Me.Gpb_gm0917.Location = New System.Drawing.Point(208, 18)
        Me.Gpb_gm0917.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0917.Name = "Gpb_gm0917"
        Me.Gpb_gm0917.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0917.Size = New System.Drawing.Size(147, 68)
        Me.Gpb_gm0917.TabIndex = 7
        Me.Gpb_gm0917.TabStop = False
        Me.Gpb_gm0917.Text = "杭鋼材の断面諸元"
        '
        'Opt_gm0921
        '
        Me.Opt_gm0921.AutoSize = True
        Me.Opt_gm0921.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0921.Name = "Opt_gm0921"
        Me.Opt_gm0921.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0921.TabIndex = 3
        Me.Opt_gm0921.TabStop = True
        Me.Opt_gm0921.Text = "腐食後"
        Me.Opt_gm0921.UseVisualStyleBackColor = True
        '
        'Opt_gm0920
        '
        Me.Opt_gm0920.AutoSize = True
        Me.Opt_gm0920.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0920.Name = "Opt_gm0920"
        Me.Opt_gm0920.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0920.TabIndex = 2
        Me.Opt_gm0920.TabStop = True
        Me.Opt_gm0920.Text = "腐食前"
        Me.Opt_gm0920.UseVisualStyleBackColor = True
        '
        'Gpb_gm0901
        '
        Me.Gpb_gm0901.Controls.Add(Me.Opt_gm0903)
        Me.Gpb_gm0901.Controls.Add(Me.Opt_gm0902)
        Me.Gpb_gm0901.Location = New System.Drawing.Point(366, 18)
        Me.Gpb_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0901.Name = "Gpb_gm0901"
        Me.Gpb_gm0901.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0901.Size = New System.Drawing.Size(150, 68)
        Me.Gpb_gm0901.TabIndex = 8
        Me.Gpb_gm0901.TabStop = False
        Me.Gpb_gm0901.Text = "座屈長計算方法"
        '
        'Opt_gm0903
        '
        Me.Opt_gm0903.AutoSize = True
        Me.Opt_gm0903.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0903.Name = "Opt_gm0903"
        Me.Opt_gm0903.Size = New System.Drawing.Size(116, 19)
        Me.Opt_gm0903.TabIndex = 3
        Me.Opt_gm0903.TabStop = True
        Me.Opt_gm0903.Text = "突出長＋1/β"
        Me.Opt_gm0903.UseVisualStyleBackColor = True
        '
        'Opt_gm0902
        '
        Me.Opt_gm0902.AutoSize = True
        Me.Opt_gm0902.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0902.Name = "Opt_gm0902"
        Me.Opt_gm0902.Size = New System.Drawing.Size(95, 19)
        Me.Opt_gm0902.TabIndex = 2
        Me.Opt_gm0902.TabStop = True
        Me.Opt_gm0902.Text = "突出長のみ"
        Me.Opt_gm0902.UseVisualStyleBackColor = True
        '
        'Gpb_gm0902
        '
        Me.Gpb_gm0902.Controls.Add(Me.Chk_gm0904)
        Me.Gpb_gm0902.Controls.Add(Me.Opt_gm0905)
        Me.Gpb_gm0902.Controls.Add(Me.Opt_gm0904)
        Me.Gpb_gm0902.Location = New System.Drawing.Point(15, 18)
        Me.Gpb_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0902.Name = "Gpb_gm0902"
        Me.Gpb_gm0902.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0902.Size = New System.Drawing.Size(183, 90)
        Me.Gpb_gm0902.TabIndex = 6
        Me.Gpb_gm0902.TabStop = False
        '
        'Chk_gm0904
        '
        Me.Chk_gm0904.AutoSize = True
        Me.Chk_gm0904.Location = New System.Drawing.Point(16, 64)
        Me.Chk_gm0904.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0904.Name = "Chk_gm0904"
        Me.Chk_gm0904.Size = New System.Drawing.Size(143, 19)
        Me.Chk_gm0904.TabIndex = 4
        Me.Chk_gm0904.Text = "応力照査図の表記"
        Me.Chk_gm0904.UseVisualStyleBackColor = True
        '
        'Opt_gm0905
        '
        Me.Opt_gm0905.AutoSize = True
        Me.Opt_gm0905.Location = New System.Drawing.Point(16, 14)
        Me.Opt_gm0905.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0905.Name = "Opt_gm0905"
        Me.Opt_gm0905.Size = New System.Drawing.Size(142, 19)
        Me.Opt_gm0905.TabIndex = 3
        Me.Opt_gm0905.TabStop = True
        Me.Opt_gm0905.Text = "各断面諸元で照査"
        Me.Opt_gm0905.UseVisualStyleBackColor = True
        '
        'Opt_gm0904
        '
        Me.Opt_gm0904.AutoSize = True
        Me.Opt_gm0904.Location = New System.Drawing.Point(16, 37)
        Me.Opt_gm0904.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0904.Name = "Opt_gm0904"
        Me.Opt_gm0904.Size = New System.Drawing.Size(152, 19)
        Me.Opt_gm0904.TabIndex = 2
        Me.Opt_gm0904.TabStop = True
        Me.Opt_gm0904.Text = "最大モーメントで照査"
        Me.Opt_gm0904.UseVisualStyleBackColor = True
        '
        'Tab_P072
        '
        Me.Tab_P072.Controls.Add(Me.GridofKuiSeko)
        Me.Tab_P072.Controls.Add(Me.Gpb_gm0503)
        Me.Tab_P072.Controls.Add(Me.Gpb_gm0915)
        Me.Tab_P072.Controls.Add(Me.Bt_Help092)
        Me.Tab_P072.Controls.Add(Me.Gpb_gm0501)
        Me.Tab_P072.Controls.Add(Me.Gpb_gm0500)
        Me.Tab_P072.Controls.Add(Me.Gpb_gm0909)
        Me.Tab_P072.Controls.Add(Me.Gpb_gm0906)
        Me.Tab_P072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P072.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P072.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P072.Name = "Tab_P072"
        Me.Tab_P072.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P072.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P072.TabIndex = 1
        Me.Tab_P072.Text = "支持力"
        Me.Tab_P072.UseVisualStyleBackColor = True
        '
        'GridofKuiSeko
        '
        Me.GridofKuiSeko.AEC_Cell_Col_Flg = True
        Me.GridofKuiSeko.AEC_Cell_EditFlg = True
        Me.GridofKuiSeko.AEC_Cell_MAX_Value = 0R
        Me.GridofKuiSeko.AEC_Cell_MIN_Value = 0R
        Me.GridofKuiSeko.AEC_Cell_TxtEditFlg = True
        Me.GridofKuiSeko.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSeko.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSeko.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSeko.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSeko.AEC_EnterFlg = False
        Me.GridofKuiSeko.AEC_GridName = ""
        Me.GridofKuiSeko.AEC_Gyo_CFlg = False
        Me.GridofKuiSeko.AEC_Gyo_Nmax = 0
        Me.GridofKuiSeko.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiSeko.AEC_HelpMsgFlag = False
        Me.GridofKuiSeko.Aec_Img_Click_Flg = True
        Me.GridofKuiSeko.AEC_Img_Enb_Change = 0
        Me.GridofKuiSeko.AEC_KeyCmdDelFlg = False
        Me.GridofKuiSeko.AEC_LeaveEv_Flg = 0
        Me.GridofKuiSeko.AEC_LineMenuFlag = False
        Me.GridofKuiSeko.AEC_LineNoFlag = False
        Me.GridofKuiSeko.AEC_RowCount = 0
        Me.GridofKuiSeko.AEC_SelectCellColor_Flg = False
        Me.GridofKuiSeko.AllowUserToAddRows = False
        Me.GridofKuiSeko.AllowUserToDeleteRows = False
        Me.GridofKuiSeko.AllowUserToResizeColumns = False
        Me.GridofKuiSeko.AllowUserToResizeRows = False
        Me.GridofKuiSeko.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSeko.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofKuiSeko.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSeko.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofKuiSeko.Location = New System.Drawing.Point(43, 384)
        Me.GridofKuiSeko.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiSeko.Name = "GridofKuiSeko"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSeko.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofKuiSeko.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSeko.RowTemplate.Height = 18
        Me.GridofKuiSeko.ShowCellToolTips = False
        Me.GridofKuiSeko.Size = New System.Drawing.Size(612, 126)
        Me.GridofKuiSeko.StandardTab = True
        Me.GridofKuiSeko.TabIndex = 3
        '
        'Gpb_gm0503
        '
        Me.Gpb_gm0503.Controls.Add(Me.Label22)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0931)
        Me.Gpb_gm0503.Controls.Add(Me.Label189)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0933)
        Me.Gpb_gm0503.Controls.Add(Me.Label190)
        Me.Gpb_gm0503.Controls.Add(Me.Label191)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0932)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0930)
        Me.Gpb_gm0503.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0503.Location = New System.Drawing.Point(437, 226)
        Me.Gpb_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0503.Name = "Gpb_gm0503"
        Me.Gpb_gm0503.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0503.Size = New System.Drawing.Size(442, 140)
        Me.Gpb_gm0503.TabIndex = 13
        Me.Gpb_gm0503.TabStop = False
        Me.Gpb_gm0503.Text = "中掘鋼管（H29年道路橋示方書）"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(309, 50)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 15)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "[qd=130・N]"
        '
        'Opt_gm0931
        '
        Me.Opt_gm0931.AutoSize = True
        Me.Opt_gm0931.Location = New System.Drawing.Point(20, 50)
        Me.Opt_gm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0931.Name = "Opt_gm0931"
        Me.Opt_gm0931.Size = New System.Drawing.Size(257, 19)
        Me.Opt_gm0931.TabIndex = 10
        Me.Opt_gm0931.TabStop = True
        Me.Opt_gm0931.Text = "最終打撃方式(先端砂層及び砂礫層)"
        Me.Opt_gm0931.UseVisualStyleBackColor = True
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(309, 105)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(81, 15)
        Me.Label189.TabIndex = 9
        Me.Label189.Text = "[qd=250・N]"
        '
        'Opt_gm0933
        '
        Me.Opt_gm0933.AutoSize = True
        Me.Opt_gm0933.Location = New System.Drawing.Point(20, 105)
        Me.Opt_gm0933.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0933.Name = "Opt_gm0933"
        Me.Opt_gm0933.Size = New System.Drawing.Size(264, 19)
        Me.Opt_gm0933.TabIndex = 2
        Me.Opt_gm0933.TabStop = True
        Me.Opt_gm0933.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Me.Opt_gm0933.UseVisualStyleBackColor = True
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(309, 78)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(81, 15)
        Me.Label190.TabIndex = 4
        Me.Label190.Text = "[qd=220・N]"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(309, 22)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(78, 15)
        Me.Label191.TabIndex = 3
        Me.Label191.Text = "[qd= 90・N]"
        '
        'Opt_gm0932
        '
        Me.Opt_gm0932.AutoSize = True
        Me.Opt_gm0932.Location = New System.Drawing.Point(20, 78)
        Me.Opt_gm0932.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0932.Name = "Opt_gm0932"
        Me.Opt_gm0932.Size = New System.Drawing.Size(249, 19)
        Me.Opt_gm0932.TabIndex = 1
        Me.Opt_gm0932.TabStop = True
        Me.Opt_gm0932.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Me.Opt_gm0932.UseVisualStyleBackColor = True
        '
        'Opt_gm0930
        '
        Me.Opt_gm0930.AutoSize = True
        Me.Opt_gm0930.Location = New System.Drawing.Point(20, 22)
        Me.Opt_gm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0930.Name = "Opt_gm0930"
        Me.Opt_gm0930.Size = New System.Drawing.Size(215, 19)
        Me.Opt_gm0930.TabIndex = 0
        Me.Opt_gm0930.TabStop = True
        Me.Opt_gm0930.Text = "最終打撃方式(先端粘性土層)"
        Me.Opt_gm0930.UseVisualStyleBackColor = True
        '
        'Gpb_gm0915
        '
        Me.Gpb_gm0915.Controls.Add(Me.Opt_gm0923)
        Me.Gpb_gm0915.Controls.Add(Me.Opt_gm0922)
        Me.Gpb_gm0915.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0915.Location = New System.Drawing.Point(222, 294)
        Me.Gpb_gm0915.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0915.Name = "Gpb_gm0915"
        Me.Gpb_gm0915.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0915.Size = New System.Drawing.Size(202, 72)
        Me.Gpb_gm0915.TabIndex = 5
        Me.Gpb_gm0915.TabStop = False
        Me.Gpb_gm0915.Text = "周面摩擦の算出に用いる長さ"
        '
        'Opt_gm0923
        '
        Me.Opt_gm0923.AutoSize = True
        Me.Opt_gm0923.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0923.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0923.Name = "Opt_gm0923"
        Me.Opt_gm0923.Size = New System.Drawing.Size(110, 19)
        Me.Opt_gm0923.TabIndex = 1
        Me.Opt_gm0923.TabStop = True
        Me.Opt_gm0923.Text = "鉛直方向長さ"
        Me.Opt_gm0923.UseVisualStyleBackColor = True
        '
        'Opt_gm0922
        '
        Me.Opt_gm0922.AutoSize = True
        Me.Opt_gm0922.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0922.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0922.Name = "Opt_gm0922"
        Me.Opt_gm0922.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0922.TabIndex = 0
        Me.Opt_gm0922.TabStop = True
        Me.Opt_gm0922.Text = "実寸長"
        Me.Opt_gm0922.UseVisualStyleBackColor = True
        '
        'Bt_Help092
        '
        Me.Bt_Help092.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help092.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help092.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help092.Name = "Bt_Help092"
        Me.Bt_Help092.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help092.TabIndex = 13
        Me.Bt_Help092.Text = "ヘルプ"
        Me.Bt_Help092.UseVisualStyleBackColor = True
        '
        'Gpb_gm0501
        '
        Me.Gpb_gm0501.Controls.Add(Me.Label118)
        Me.Gpb_gm0501.Controls.Add(Me.Label119)
        Me.Gpb_gm0501.Controls.Add(Me.Label120)
        Me.Gpb_gm0501.Controls.Add(Me.Label121)
        Me.Gpb_gm0501.Controls.Add(Me.Opt_gm0525)
        Me.Gpb_gm0501.Controls.Add(Me.Opt_gm0524)
        Me.Gpb_gm0501.Controls.Add(Me.Opt_gm0523)
        Me.Gpb_gm0501.Controls.Add(Me.Opt_gm0522)
        Me.Gpb_gm0501.Controls.Add(Me.Label122)
        Me.Gpb_gm0501.Controls.Add(Me.Label123)
        Me.Gpb_gm0501.Controls.Add(Me.Opt_gm0521)
        Me.Gpb_gm0501.Controls.Add(Me.Opt_gm0520)
        Me.Gpb_gm0501.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0501.Location = New System.Drawing.Point(435, 25)
        Me.Gpb_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0501.Name = "Gpb_gm0501"
        Me.Gpb_gm0501.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0501.Size = New System.Drawing.Size(445, 191)
        Me.Gpb_gm0501.TabIndex = 1
        Me.Gpb_gm0501.TabStop = False
        Me.Gpb_gm0501.Text = "中掘鋼管（H24年道路橋示方書）"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(308, 164)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(70, 15)
        Me.Label118.TabIndex = 12
        Me.Label118.Text = "[qd=3・qu]"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(308, 139)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(71, 15)
        Me.Label119.TabIndex = 11
        Me.Label119.Text = "[qd=5000]"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(308, 110)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(71, 15)
        Me.Label120.TabIndex = 10
        Me.Label120.Text = "[qd=3000]"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(308, 81)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(81, 15)
        Me.Label121.TabIndex = 9
        Me.Label121.Text = "[qd=200・N]"
        '
        'Opt_gm0525
        '
        Me.Opt_gm0525.AutoSize = True
        Me.Opt_gm0525.Location = New System.Drawing.Point(20, 135)
        Me.Opt_gm0525.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0525.Name = "Opt_gm0525"
        Me.Opt_gm0525.Size = New System.Drawing.Size(238, 19)
        Me.Opt_gm0525.TabIndex = 5
        Me.Opt_gm0525.TabStop = True
        Me.Opt_gm0525.Text = "ｺﾝｸﾘｰﾄ打設方式（良質な砂礫層）"
        Me.Opt_gm0525.UseVisualStyleBackColor = True
        '
        'Opt_gm0524
        '
        Me.Opt_gm0524.AutoSize = True
        Me.Opt_gm0524.Location = New System.Drawing.Point(20, 162)
        Me.Opt_gm0524.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0524.Name = "Opt_gm0524"
        Me.Opt_gm0524.Size = New System.Drawing.Size(240, 19)
        Me.Opt_gm0524.TabIndex = 4
        Me.Opt_gm0524.TabStop = True
        Me.Opt_gm0524.Text = "ｺﾝｸﾘｰﾄ打設方式（硬質粘性土層）"
        Me.Opt_gm0524.UseVisualStyleBackColor = True
        '
        'Opt_gm0523
        '
        Me.Opt_gm0523.AutoSize = True
        Me.Opt_gm0523.Location = New System.Drawing.Point(20, 108)
        Me.Opt_gm0523.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0523.Name = "Opt_gm0523"
        Me.Opt_gm0523.Size = New System.Drawing.Size(252, 19)
        Me.Opt_gm0523.TabIndex = 3
        Me.Opt_gm0523.TabStop = True
        Me.Opt_gm0523.Text = "ｺﾝｸﾘｰﾄ打設方式（砂礫層及び砂層）"
        Me.Opt_gm0523.UseVisualStyleBackColor = True
        '
        'Opt_gm0522
        '
        Me.Opt_gm0522.AutoSize = True
        Me.Opt_gm0522.Location = New System.Drawing.Point(20, 79)
        Me.Opt_gm0522.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0522.Name = "Opt_gm0522"
        Me.Opt_gm0522.Size = New System.Drawing.Size(264, 19)
        Me.Opt_gm0522.TabIndex = 2
        Me.Opt_gm0522.TabStop = True
        Me.Opt_gm0522.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Me.Opt_gm0522.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(308, 52)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(81, 15)
        Me.Label122.TabIndex = 4
        Me.Label122.Text = "[qd=150・N]"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(308, 25)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(112, 15)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "[qd=300/5・N・a]"
        '
        'Opt_gm0521
        '
        Me.Opt_gm0521.AutoSize = True
        Me.Opt_gm0521.Location = New System.Drawing.Point(20, 50)
        Me.Opt_gm0521.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0521.Name = "Opt_gm0521"
        Me.Opt_gm0521.Size = New System.Drawing.Size(249, 19)
        Me.Opt_gm0521.TabIndex = 1
        Me.Opt_gm0521.TabStop = True
        Me.Opt_gm0521.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Me.Opt_gm0521.UseVisualStyleBackColor = True
        '
        'Opt_gm0520
        '
        Me.Opt_gm0520.AutoSize = True
        Me.Opt_gm0520.Location = New System.Drawing.Point(20, 22)
        Me.Opt_gm0520.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0520.Name = "Opt_gm0520"
        Me.Opt_gm0520.Size = New System.Drawing.Size(115, 19)
        Me.Opt_gm0520.TabIndex = 0
        Me.Opt_gm0520.TabStop = True
        Me.Opt_gm0520.Text = "最終打撃方式"
        Me.Opt_gm0520.UseVisualStyleBackColor = True
        '
        'Gpb_gm0500
        '
        Me.Gpb_gm0500.Controls.Add(Me.Opt_gm0504)
        Me.Gpb_gm0500.Controls.Add(Me.Opt_gm0502)
        Me.Gpb_gm0500.Controls.Add(Me.Opt_gm0501)
        Me.Gpb_gm0500.Controls.Add(Me.Opt_gm0503)
        Me.Gpb_gm0500.Controls.Add(Me.Opt_gm0500)
        Me.Gpb_gm0500.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0500.Location = New System.Drawing.Point(45, 25)
        Me.Gpb_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0500.Name = "Gpb_gm0500"
        Me.Gpb_gm0500.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0500.Size = New System.Drawing.Size(379, 159)
        Me.Gpb_gm0500.TabIndex = 0
        Me.Gpb_gm0500.TabStop = False
        Me.Gpb_gm0500.Text = "打設工法"
        '
        'Opt_gm0504
        '
        Me.Opt_gm0504.AutoSize = True
        Me.Opt_gm0504.Location = New System.Drawing.Point(20, 105)
        Me.Opt_gm0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0504.Name = "Opt_gm0504"
        Me.Opt_gm0504.Size = New System.Drawing.Size(252, 19)
        Me.Opt_gm0504.TabIndex = 4
        Me.Opt_gm0504.TabStop = True
        Me.Opt_gm0504.Text = "中掘鋼管（平成29年道路橋示方書）"
        Me.Opt_gm0504.UseVisualStyleBackColor = True
        '
        'Opt_gm0502
        '
        Me.Opt_gm0502.AutoSize = True
        Me.Opt_gm0502.Location = New System.Drawing.Point(20, 130)
        Me.Opt_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0502.Name = "Opt_gm0502"
        Me.Opt_gm0502.Size = New System.Drawing.Size(250, 19)
        Me.Opt_gm0502.TabIndex = 3
        Me.Opt_gm0502.TabStop = True
        Me.Opt_gm0502.Text = "埋込み杭（漁港構造物の設計ガイド）"
        Me.Opt_gm0502.UseVisualStyleBackColor = True
        '
        'Opt_gm0501
        '
        Me.Opt_gm0501.AutoSize = True
        Me.Opt_gm0501.Location = New System.Drawing.Point(20, 78)
        Me.Opt_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0501.Name = "Opt_gm0501"
        Me.Opt_gm0501.Size = New System.Drawing.Size(252, 19)
        Me.Opt_gm0501.TabIndex = 2
        Me.Opt_gm0501.TabStop = True
        Me.Opt_gm0501.Text = "中掘鋼管（平成24年道路橋示方書）"
        Me.Opt_gm0501.UseVisualStyleBackColor = True
        '
        'Opt_gm0503
        '
        Me.Opt_gm0503.AutoSize = True
        Me.Opt_gm0503.Location = New System.Drawing.Point(20, 50)
        Me.Opt_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0503.Name = "Opt_gm0503"
        Me.Opt_gm0503.Size = New System.Drawing.Size(212, 19)
        Me.Opt_gm0503.TabIndex = 1
        Me.Opt_gm0503.TabStop = True
        Me.Opt_gm0503.Text = "打込鋼管（バイブロハンマ工法）"
        Me.Opt_gm0503.UseVisualStyleBackColor = True
        '
        'Opt_gm0500
        '
        Me.Opt_gm0500.AutoSize = True
        Me.Opt_gm0500.Location = New System.Drawing.Point(20, 22)
        Me.Opt_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0500.Name = "Opt_gm0500"
        Me.Opt_gm0500.Size = New System.Drawing.Size(161, 19)
        Me.Opt_gm0500.TabIndex = 0
        Me.Opt_gm0500.TabStop = True
        Me.Opt_gm0500.Text = "打込鋼管（打撃工法）"
        Me.Opt_gm0500.UseVisualStyleBackColor = True
        '
        'Gpb_gm0909
        '
        Me.Gpb_gm0909.Controls.Add(Me.Opt_gm0913)
        Me.Gpb_gm0909.Controls.Add(Me.Opt_gm0912)
        Me.Gpb_gm0909.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0909.Location = New System.Drawing.Point(45, 294)
        Me.Gpb_gm0909.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0909.Name = "Gpb_gm0909"
        Me.Gpb_gm0909.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0909.Size = New System.Drawing.Size(173, 72)
        Me.Gpb_gm0909.TabIndex = 4
        Me.Gpb_gm0909.TabStop = False
        Me.Gpb_gm0909.Text = "打込鋼管－杭先端N値"
        '
        'Opt_gm0913
        '
        Me.Opt_gm0913.AutoSize = True
        Me.Opt_gm0913.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0913.Name = "Opt_gm0913"
        Me.Opt_gm0913.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0913.TabIndex = 1
        Me.Opt_gm0913.TabStop = True
        Me.Opt_gm0913.Text = "自動計算"
        Me.Opt_gm0913.UseVisualStyleBackColor = True
        '
        'Opt_gm0912
        '
        Me.Opt_gm0912.AutoSize = True
        Me.Opt_gm0912.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0912.Name = "Opt_gm0912"
        Me.Opt_gm0912.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0912.TabIndex = 0
        Me.Opt_gm0912.TabStop = True
        Me.Opt_gm0912.Text = "入力値"
        Me.Opt_gm0912.UseVisualStyleBackColor = True
        '
        'Gpb_gm0906
        '
        Me.Gpb_gm0906.Controls.Add(Me.Gpb_gm0908)
        Me.Gpb_gm0906.Controls.Add(Me.Gpb_gm0907)
        Me.Gpb_gm0906.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0906.Location = New System.Drawing.Point(47, 188)
        Me.Gpb_gm0906.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0906.Name = "Gpb_gm0906"
        Me.Gpb_gm0906.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0906.Size = New System.Drawing.Size(377, 104)
        Me.Gpb_gm0906.TabIndex = 2
        Me.Gpb_gm0906.TabStop = False
        Me.Gpb_gm0906.Text = "支持力計算で使用する杭重量"
        '
        'Gpb_gm0908
        '
        Me.Gpb_gm0908.Controls.Add(Me.Opt_gm0911)
        Me.Gpb_gm0908.Controls.Add(Me.Opt_gm0910)
        Me.Gpb_gm0908.Location = New System.Drawing.Point(194, 22)
        Me.Gpb_gm0908.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0908.Name = "Gpb_gm0908"
        Me.Gpb_gm0908.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0908.Size = New System.Drawing.Size(165, 72)
        Me.Gpb_gm0908.TabIndex = 1
        Me.Gpb_gm0908.TabStop = False
        Me.Gpb_gm0908.Text = "引抜き杭"
        '
        'Opt_gm0911
        '
        Me.Opt_gm0911.AutoSize = True
        Me.Opt_gm0911.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0911.Name = "Opt_gm0911"
        Me.Opt_gm0911.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0911.TabIndex = 1
        Me.Opt_gm0911.TabStop = True
        Me.Opt_gm0911.Text = "腐食後を使用"
        Me.Opt_gm0911.UseVisualStyleBackColor = True
        '
        'Opt_gm0910
        '
        Me.Opt_gm0910.AutoSize = True
        Me.Opt_gm0910.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0910.Name = "Opt_gm0910"
        Me.Opt_gm0910.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0910.TabIndex = 0
        Me.Opt_gm0910.TabStop = True
        Me.Opt_gm0910.Text = "腐食前を使用"
        Me.Opt_gm0910.UseVisualStyleBackColor = True
        '
        'Gpb_gm0907
        '
        Me.Gpb_gm0907.Controls.Add(Me.Opt_gm0909)
        Me.Gpb_gm0907.Controls.Add(Me.Opt_gm0908)
        Me.Gpb_gm0907.Location = New System.Drawing.Point(16, 22)
        Me.Gpb_gm0907.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0907.Name = "Gpb_gm0907"
        Me.Gpb_gm0907.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0907.Size = New System.Drawing.Size(165, 72)
        Me.Gpb_gm0907.TabIndex = 0
        Me.Gpb_gm0907.TabStop = False
        Me.Gpb_gm0907.Text = "押込み杭"
        '
        'Opt_gm0909
        '
        Me.Opt_gm0909.AutoSize = True
        Me.Opt_gm0909.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0909.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0909.Name = "Opt_gm0909"
        Me.Opt_gm0909.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0909.TabIndex = 1
        Me.Opt_gm0909.TabStop = True
        Me.Opt_gm0909.Text = "腐食後を使用"
        Me.Opt_gm0909.UseVisualStyleBackColor = True
        '
        'Opt_gm0908
        '
        Me.Opt_gm0908.AutoSize = True
        Me.Opt_gm0908.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0908.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0908.Name = "Opt_gm0908"
        Me.Opt_gm0908.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0908.TabIndex = 0
        Me.Opt_gm0908.TabStop = True
        Me.Opt_gm0908.Text = "腐食前を使用"
        Me.Opt_gm0908.UseVisualStyleBackColor = True
        '
        'Tab_P073
        '
        Me.Tab_P073.Controls.Add(Me.Gpb_gm0912)
        Me.Tab_P073.Controls.Add(Me.Bt_Help093)
        Me.Tab_P073.Controls.Add(Me.Pic_gm0900)
        Me.Tab_P073.Controls.Add(Me.Gpb_gm0910)
        Me.Tab_P073.Controls.Add(Me.GridofKuiTob)
        Me.Tab_P073.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P073.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P073.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P073.Name = "Tab_P073"
        Me.Tab_P073.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P073.TabIndex = 2
        Me.Tab_P073.Text = "杭頭部"
        Me.Tab_P073.UseVisualStyleBackColor = True
        '
        'Gpb_gm0912
        '
        Me.Gpb_gm0912.Controls.Add(Me.Label320)
        Me.Gpb_gm0912.Controls.Add(Me.Txt_gm0906)
        Me.Gpb_gm0912.Controls.Add(Me.Label319)
        Me.Gpb_gm0912.Controls.Add(Me.Opt_gm0915)
        Me.Gpb_gm0912.Controls.Add(Me.Opt_gm0914)
        Me.Gpb_gm0912.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0912.Location = New System.Drawing.Point(23, 369)
        Me.Gpb_gm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0912.Name = "Gpb_gm0912"
        Me.Gpb_gm0912.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0912.Size = New System.Drawing.Size(308, 71)
        Me.Gpb_gm0912.TabIndex = 3
        Me.Gpb_gm0912.TabStop = False
        Me.Gpb_gm0912.Text = "コンクリート支圧強度の設定"
        '
        'Label320
        '
        Me.Label320.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label320.Location = New System.Drawing.Point(278, 18)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(8, 10)
        Me.Label320.TabIndex = 20
        Me.Label320.Text = "2"
        '
        'Txt_gm0906
        '
        Me.Txt_gm0906.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0906.Location = New System.Drawing.Point(192, 40)
        Me.Txt_gm0906.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0906.Name = "Txt_gm0906"
        Me.Txt_gm0906.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0906.TabIndex = 2
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(189, 22)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(107, 15)
        Me.Label319.TabIndex = 16
        Me.Label319.Text = "上限値(N/mm )"
        '
        'Opt_gm0915
        '
        Me.Opt_gm0915.AutoSize = True
        Me.Opt_gm0915.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm0915.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0915.Name = "Opt_gm0915"
        Me.Opt_gm0915.Size = New System.Drawing.Size(118, 19)
        Me.Opt_gm0915.TabIndex = 1
        Me.Opt_gm0915.TabStop = True
        Me.Opt_gm0915.Text = "無筋コンクリート"
        Me.Opt_gm0915.UseVisualStyleBackColor = True
        '
        'Opt_gm0914
        '
        Me.Opt_gm0914.AutoSize = True
        Me.Opt_gm0914.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0914.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0914.Name = "Opt_gm0914"
        Me.Opt_gm0914.Size = New System.Drawing.Size(118, 19)
        Me.Opt_gm0914.TabIndex = 0
        Me.Opt_gm0914.TabStop = True
        Me.Opt_gm0914.Text = "鉄筋コンクリート"
        Me.Opt_gm0914.UseVisualStyleBackColor = True
        '
        'Bt_Help093
        '
        Me.Bt_Help093.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help093.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help093.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help093.Name = "Bt_Help093"
        Me.Bt_Help093.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help093.TabIndex = 13
        Me.Bt_Help093.Text = "ヘルプ"
        Me.Bt_Help093.UseVisualStyleBackColor = True
        '
        'Pic_gm0900
        '
        Me.Pic_gm0900.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0900.Location = New System.Drawing.Point(23, 22)
        Me.Pic_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0900.Name = "Pic_gm0900"
        Me.Pic_gm0900.Size = New System.Drawing.Size(308, 338)
        Me.Pic_gm0900.TabIndex = 6
        Me.Pic_gm0900.TabStop = False
        '
        'Gpb_gm0910
        '
        Me.Gpb_gm0910.Controls.Add(Me.Lbl_KuiTou_Masi)
        Me.Gpb_gm0910.Controls.Add(Me.Chk_Masi_Mom)
        Me.Gpb_gm0910.Controls.Add(Me.Chk_Masi_Jiku)
        Me.Gpb_gm0910.Controls.Add(Me.Chk_gm0903)
        Me.Gpb_gm0910.Controls.Add(Me.Chk_gm0902)
        Me.Gpb_gm0910.Controls.Add(Me.Chk_gm0901)
        Me.Gpb_gm0910.Controls.Add(Me.Chk_gm0900)
        Me.Gpb_gm0910.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0910.Location = New System.Drawing.Point(444, 45)
        Me.Gpb_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0910.Name = "Gpb_gm0910"
        Me.Gpb_gm0910.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0910.Size = New System.Drawing.Size(460, 156)
        Me.Gpb_gm0910.TabIndex = 1
        Me.Gpb_gm0910.TabStop = False
        '
        'Lbl_KuiTou_Masi
        '
        Me.Lbl_KuiTou_Masi.AutoSize = True
        Me.Lbl_KuiTou_Masi.Location = New System.Drawing.Point(297, 24)
        Me.Lbl_KuiTou_Masi.Name = "Lbl_KuiTou_Masi"
        Me.Lbl_KuiTou_Masi.Size = New System.Drawing.Size(112, 15)
        Me.Lbl_KuiTou_Masi.TabIndex = 6
        Me.Lbl_KuiTou_Masi.Text = "割り増し(地震時)"
        '
        'Chk_Masi_Mom
        '
        Me.Chk_Masi_Mom.AutoSize = True
        Me.Chk_Masi_Mom.Location = New System.Drawing.Point(304, 98)
        Me.Chk_Masi_Mom.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Masi_Mom.Name = "Chk_Masi_Mom"
        Me.Chk_Masi_Mom.Size = New System.Drawing.Size(50, 19)
        Me.Chk_Masi_Mom.TabIndex = 5
        Me.Chk_Masi_Mom.Text = "する"
        Me.Chk_Masi_Mom.UseVisualStyleBackColor = True
        '
        'Chk_Masi_Jiku
        '
        Me.Chk_Masi_Jiku.AutoSize = True
        Me.Chk_Masi_Jiku.Location = New System.Drawing.Point(304, 73)
        Me.Chk_Masi_Jiku.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Masi_Jiku.Name = "Chk_Masi_Jiku"
        Me.Chk_Masi_Jiku.Size = New System.Drawing.Size(50, 19)
        Me.Chk_Masi_Jiku.TabIndex = 4
        Me.Chk_Masi_Jiku.Text = "する"
        Me.Chk_Masi_Jiku.UseVisualStyleBackColor = True
        '
        'Chk_gm0903
        '
        Me.Chk_gm0903.AutoSize = True
        Me.Chk_gm0903.Location = New System.Drawing.Point(19, 123)
        Me.Chk_gm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0903.Name = "Chk_gm0903"
        Me.Chk_gm0903.Size = New System.Drawing.Size(232, 19)
        Me.Chk_gm0903.TabIndex = 3
        Me.Chk_gm0903.Text = "水平方向の押し抜きせん断の検討"
        Me.Chk_gm0903.UseVisualStyleBackColor = True
        '
        'Chk_gm0902
        '
        Me.Chk_gm0902.AutoSize = True
        Me.Chk_gm0902.Location = New System.Drawing.Point(19, 98)
        Me.Chk_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0902.Name = "Chk_gm0902"
        Me.Chk_gm0902.Size = New System.Drawing.Size(192, 19)
        Me.Chk_gm0902.TabIndex = 2
        Me.Chk_gm0902.Text = "杭頭モーメントに対する検討"
        Me.Chk_gm0902.UseVisualStyleBackColor = True
        '
        'Chk_gm0901
        '
        Me.Chk_gm0901.AutoSize = True
        Me.Chk_gm0901.Location = New System.Drawing.Point(19, 73)
        Me.Chk_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0901.Name = "Chk_gm0901"
        Me.Chk_gm0901.Size = New System.Drawing.Size(167, 19)
        Me.Chk_gm0901.TabIndex = 1
        Me.Chk_gm0901.Text = "軸方向力に対する検討"
        Me.Chk_gm0901.UseVisualStyleBackColor = True
        '
        'Chk_gm0900
        '
        Me.Chk_gm0900.AutoSize = True
        Me.Chk_gm0900.Location = New System.Drawing.Point(19, 48)
        Me.Chk_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0900.Name = "Chk_gm0900"
        Me.Chk_gm0900.Size = New System.Drawing.Size(218, 19)
        Me.Chk_gm0900.TabIndex = 0
        Me.Chk_gm0900.Text = "押込み／引き抜きせん断の検討"
        Me.Chk_gm0900.UseVisualStyleBackColor = True
        '
        'GridofKuiTob
        '
        Me.GridofKuiTob.AEC_Cell_Col_Flg = True
        Me.GridofKuiTob.AEC_Cell_EditFlg = True
        Me.GridofKuiTob.AEC_Cell_MAX_Value = 0R
        Me.GridofKuiTob.AEC_Cell_MIN_Value = 0R
        Me.GridofKuiTob.AEC_Cell_TxtEditFlg = True
        Me.GridofKuiTob.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTob.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTob.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTob.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTob.AEC_EnterFlg = False
        Me.GridofKuiTob.AEC_GridName = ""
        Me.GridofKuiTob.AEC_Gyo_CFlg = False
        Me.GridofKuiTob.AEC_Gyo_Nmax = 0
        Me.GridofKuiTob.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTob.AEC_HelpMsgFlag = False
        Me.GridofKuiTob.Aec_Img_Click_Flg = True
        Me.GridofKuiTob.AEC_Img_Enb_Change = 0
        Me.GridofKuiTob.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTob.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTob.AEC_LineMenuFlag = False
        Me.GridofKuiTob.AEC_LineNoFlag = False
        Me.GridofKuiTob.AEC_RowCount = 0
        Me.GridofKuiTob.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTob.AllowUserToAddRows = False
        Me.GridofKuiTob.AllowUserToDeleteRows = False
        Me.GridofKuiTob.AllowUserToResizeColumns = False
        Me.GridofKuiTob.AllowUserToResizeRows = False
        Me.GridofKuiTob.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTob.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofKuiTob.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTob.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofKuiTob.Location = New System.Drawing.Point(444, 208)
        Me.GridofKuiTob.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiTob.Name = "GridofKuiTob"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTob.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofKuiTob.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTob.RowTemplate.Height = 18
        Me.GridofKuiTob.ShowCellToolTips = False
        Me.GridofKuiTob.Size = New System.Drawing.Size(460, 120)
        Me.GridofKuiTob.StandardTab = True
        Me.GridofKuiTob.TabIndex = 2
        '
        'Tab_P074
        '
        Me.Tab_P074.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P074.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P074.Name = "Tab_P074"
        Me.Tab_P074.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P074.TabIndex = 3
        Me.Tab_P074.Text = "その他"
        Me.Tab_P074.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 592)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(997, 22)
        Me.StatusStrip1.TabIndex = 56
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTabCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 614)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C007)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabCal"
        Me.Text = "計算条件"
        Me.Tab_C007.ResumeLayout(False)
        Me.Tab_P070.ResumeLayout(False)
        Me.Gpb_gm0920.ResumeLayout(False)
        Me.Gpb_gm0920.PerformLayout()
        Me.Gpb_gm0913.ResumeLayout(False)
        Me.Gpb_gm0913.PerformLayout()
        Me.Gpb_gm0914.ResumeLayout(False)
        Me.Gpb_gm0919.ResumeLayout(False)
        Me.Gpb_gm0919.PerformLayout()
        Me.Gpb_gm0011.ResumeLayout(False)
        Me.Gpb_gm0918.ResumeLayout(False)
        Me.Gpb_gm0918.PerformLayout()
        Me.Gpb_gm0502.ResumeLayout(False)
        Me.Gpb_gm0502.PerformLayout()
        Me.Gpb_gm0010.ResumeLayout(False)
        Me.Gpb_gm0010.PerformLayout()
        Me.Gpb_gm0021.ResumeLayout(False)
        Me.Gpb_gm0021.PerformLayout()
        Me.Gpb_gm0916.ResumeLayout(False)
        Me.Gpb_gm0916.PerformLayout()
        Me.Gpb_gm0504.ResumeLayout(False)
        Me.Gpb_gm0504.PerformLayout()
        Me.Gpb_gm0900.ResumeLayout(False)
        Me.Gpb_gm0900.PerformLayout()
        Me.Gpb_gm0905.ResumeLayout(False)
        CType(Me.GridofD_Pos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0911.ResumeLayout(False)
        CType(Me.GridofCalJoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P071.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Gpb_gm0904.ResumeLayout(False)
        Me.Gpb_gm0904.PerformLayout()
        Me.Gpb_gm0903.ResumeLayout(False)
        Me.Gpb_gm0903.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Gpb_gm0917.ResumeLayout(False)
        Me.Gpb_gm0917.PerformLayout()
        Me.Gpb_gm0901.ResumeLayout(False)
        Me.Gpb_gm0901.PerformLayout()
        Me.Gpb_gm0902.ResumeLayout(False)
        Me.Gpb_gm0902.PerformLayout()
        Me.Tab_P072.ResumeLayout(False)
        CType(Me.GridofKuiSeko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0503.ResumeLayout(False)
        Me.Gpb_gm0503.PerformLayout()
        Me.Gpb_gm0915.ResumeLayout(False)
        Me.Gpb_gm0915.PerformLayout()
        Me.Gpb_gm0501.ResumeLayout(False)
        Me.Gpb_gm0501.PerformLayout()
        Me.Gpb_gm0500.ResumeLayout(False)
        Me.Gpb_gm0500.PerformLayout()
        Me.Gpb_gm0909.ResumeLayout(False)
        Me.Gpb_gm0909.PerformLayout()
        Me.Gpb_gm0906.ResumeLayout(False)
        Me.Gpb_gm0908.ResumeLayout(False)
        Me.Gpb_gm0908.PerformLayout()
        Me.Gpb_gm0907.ResumeLayout(False)
        Me.Gpb_gm0907.PerformLayout()
        Me.Tab_P073.ResumeLayout(False)
        Me.Gpb_gm0912.ResumeLayout(False)
        Me.Gpb_gm0912.PerformLayout()
        CType(Me.Pic_gm0900, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0910.ResumeLayout(False)
        Me.Gpb_gm0910.PerformLayout()
        CType(Me.GridofKuiTob, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
