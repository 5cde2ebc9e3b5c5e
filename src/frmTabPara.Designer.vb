<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabPara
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
        Me.Tab_C011 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Bt_Help130 = New System.Windows.Forms.Button()
        Me.Grp_Prst_AutoBzi = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Chk_Buzai_Auto = New System.Windows.Forms.CheckBox()
        Me.Btn_Chk_Para = New System.Windows.Forms.Button()
        Me.Grp_Prst_Jkn = New System.Windows.Forms.GroupBox()
        Me.Chk_Dif_Zai = New System.Windows.Forms.CheckBox()
        Me.Chk_Dif_t = New System.Windows.Forms.CheckBox()
        Me.Btn_Dis_ParaRlst = New System.Windows.Forms.Button()
        Me.Btn_Cal_Para = New System.Windows.Forms.Button()
        Me.Grp_Set_Para = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tab_Para = New System.Windows.Forms.TabControl()
        Me.Tab_Para_Kei = New System.Windows.Forms.TabPage()
        Me.ChkList_Kei = New System.Windows.Forms.CheckedListBox()
        Me.Tab_Para_Atsu = New System.Windows.Forms.TabPage()
        Me.Btn_Kei_R = New System.Windows.Forms.Button()
        Me.Btn_Kei_L = New System.Windows.Forms.Button()
        Me.ChkList_Atsu_Kui2 = New System.Windows.Forms.CheckedListBox()
        Me.ChkList_Atsu_Kui1 = New System.Windows.Forms.CheckedListBox()
        Me.Lbl_Atsu_Kui2 = New System.Windows.Forms.Label()
        Me.Lbl_Atsu_Kui1 = New System.Windows.Forms.Label()
        Me.Cmb_Kei = New System.Windows.Forms.ComboBox()
        Me.Lbl_Atsu_Kui0 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ChkList_Atsu_Kui0 = New System.Windows.Forms.CheckedListBox()
        Me.Tab_Para_Zai = New System.Windows.Forms.TabPage()
        Me.Lbl_Zai_Kokn2 = New System.Windows.Forms.Label()
        Me.Lbl_Zai_Kokn1 = New System.Windows.Forms.Label()
        Me.ChkList_Zai_Kokn1 = New System.Windows.Forms.CheckedListBox()
        Me.ChkList_Zai_Kokn2 = New System.Windows.Forms.CheckedListBox()
        Me.ChkList_Zai_Kokn0 = New System.Windows.Forms.CheckedListBox()
        Me.Lbl_Zai_Kokn0 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Bt_Help131 = New System.Windows.Forms.Button()
        Me.Grp_AutoChg_Bzi = New System.Windows.Forms.GroupBox()
        Me.Grp_Shp_JbkZahyo = New System.Windows.Forms.GroupBox()
        Me.Pic_Para_Jbk = New System.Windows.Forms.PictureBox()
        Me.Grp_Shp_Kokn = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Kui_Marume = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Txt_Kui_Ume = New System.Windows.Forms.TextBox()
        Me.Grp_Shp_Jbk = New System.Windows.Forms.GroupBox()
        Me.Pnl_Jbk_a3 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Txt_Jbk_a3 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Lbl_Jbk_a3 = New System.Windows.Forms.Label()
        Me.Pnl_Jbk_a2 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Txt_Jbk_a2 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Lbl_Jbk_a2 = New System.Windows.Forms.Label()
        Me.Lbl_Jbk_a4 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Txt_Jbk_a4 = New System.Windows.Forms.TextBox()
        Me.Lbl_Jbk_a1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_Jbk_a1 = New System.Windows.Forms.TextBox()
        Me.Pic_Para_Kozo = New System.Windows.Forms.PictureBox()
        Me.Grp_Shp_Ktn = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_Ktn_Slope = New System.Windows.Forms.TextBox()
        Me.Chk_Ktn_Kaburi = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Ktn_Kaburi2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Ktn_Kaburi1 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Pic_Ktn_Type = New System.Windows.Forms.PictureBox()
        Me.Tab_C011.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Grp_Prst_AutoBzi.SuspendLayout()
        Me.Grp_Prst_Jkn.SuspendLayout()
        Me.Grp_Set_Para.SuspendLayout()
        Me.Tab_Para.SuspendLayout()
        Me.Tab_Para_Kei.SuspendLayout()
        Me.Tab_Para_Atsu.SuspendLayout()
        Me.Tab_Para_Zai.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Grp_AutoChg_Bzi.SuspendLayout()
        Me.Grp_Shp_JbkZahyo.SuspendLayout()
        CType(Me.Pic_Para_Jbk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_Shp_Kokn.SuspendLayout()
        Me.Grp_Shp_Jbk.SuspendLayout()
        Me.Pnl_Jbk_a3.SuspendLayout()
        Me.Pnl_Jbk_a2.SuspendLayout()
        CType(Me.Pic_Para_Kozo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_Shp_Ktn.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Pic_Ktn_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C011
        '
        Me.Tab_C011.Controls.Add(Me.TabPage1)
        Me.Tab_C011.Controls.Add(Me.TabPage2)
        Me.Tab_C011.ItemSize = New System.Drawing.Size(150, 25)
        Me.Tab_C011.Location = New System.Drawing.Point(12, 22)
        Me.Tab_C011.Name = "Tab_C011"
        Me.Tab_C011.SelectedIndex = 0
        Me.Tab_C011.Size = New System.Drawing.Size(940, 566)
        Me.Tab_C011.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C011.TabIndex = 40
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Bt_Help130)
        Me.TabPage1.Controls.Add(Me.Grp_Prst_AutoBzi)
        Me.TabPage1.Controls.Add(Me.Btn_Chk_Para)
        Me.TabPage1.Controls.Add(Me.Grp_Prst_Jkn)
        Me.TabPage1.Controls.Add(Me.Btn_Dis_ParaRlst)
        Me.TabPage1.Controls.Add(Me.Btn_Cal_Para)
        Me.TabPage1.Controls.Add(Me.Grp_Set_Para)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(932, 533)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本条件"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Bt_Help130
        '
        Me.Bt_Help130.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help130.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help130.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help130.Name = "Bt_Help130"
        Me.Bt_Help130.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help130.TabIndex = 21
        Me.Bt_Help130.Text = "ヘルプ"
        Me.Bt_Help130.UseVisualStyleBackColor = True
        '
        'Grp_Prst_AutoBzi
        '
        Me.Grp_Prst_AutoBzi.Controls.Add(Me.Label4)
        Me.Grp_Prst_AutoBzi.Controls.Add(Me.Chk_Buzai_Auto)
        Me.Grp_Prst_AutoBzi.Location = New System.Drawing.Point(506, 128)
        Me.Grp_Prst_AutoBzi.Name = "Grp_Prst_AutoBzi"
        Me.Grp_Prst_AutoBzi.Size = New System.Drawing.Size(397, 90)
        Me.Grp_Prst_AutoBzi.TabIndex = 2
        Me.Grp_Prst_AutoBzi.TabStop = False
        Me.Grp_Prst_AutoBzi.Text = "部材形状の自動調節"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(20, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(365, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "(※)対象部材は上部工、杭(埋め込み長、杭長)、カーテン版"
        '
        'Chk_Buzai_Auto
        '
        Me.Chk_Buzai_Auto.AutoSize = True
        Me.Chk_Buzai_Auto.Location = New System.Drawing.Point(18, 27)
        Me.Chk_Buzai_Auto.Name = "Chk_Buzai_Auto"
        Me.Chk_Buzai_Auto.Size = New System.Drawing.Size(275, 19)
        Me.Chk_Buzai_Auto.TabIndex = 0
        Me.Chk_Buzai_Auto.Text = "各部材形状を杭径から自動的に調節する"
        Me.Chk_Buzai_Auto.UseVisualStyleBackColor = True
        '
        'Btn_Chk_Para
        '
        Me.Btn_Chk_Para.BackColor = System.Drawing.Color.White
        Me.Btn_Chk_Para.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Chk_Para.Location = New System.Drawing.Point(726, 312)
        Me.Btn_Chk_Para.Name = "Btn_Chk_Para"
        Me.Btn_Chk_Para.Size = New System.Drawing.Size(170, 40)
        Me.Btn_Chk_Para.TabIndex = 3
        Me.Btn_Chk_Para.Text = "計算ケースのチェック"
        Me.Btn_Chk_Para.UseVisualStyleBackColor = False
        '
        'Grp_Prst_Jkn
        '
        Me.Grp_Prst_Jkn.Controls.Add(Me.Chk_Dif_Zai)
        Me.Grp_Prst_Jkn.Controls.Add(Me.Chk_Dif_t)
        Me.Grp_Prst_Jkn.Location = New System.Drawing.Point(510, 30)
        Me.Grp_Prst_Jkn.Name = "Grp_Prst_Jkn"
        Me.Grp_Prst_Jkn.Size = New System.Drawing.Size(393, 81)
        Me.Grp_Prst_Jkn.TabIndex = 1
        Me.Grp_Prst_Jkn.TabStop = False
        Me.Grp_Prst_Jkn.Text = "パラメータ設定条件"
        '
        'Chk_Dif_Zai
        '
        Me.Chk_Dif_Zai.AutoSize = True
        Me.Chk_Dif_Zai.Location = New System.Drawing.Point(22, 51)
        Me.Chk_Dif_Zai.Name = "Chk_Dif_Zai"
        Me.Chk_Dif_Zai.Size = New System.Drawing.Size(226, 19)
        Me.Chk_Dif_Zai.TabIndex = 1
        Me.Chk_Dif_Zai.Text = "各杭の材質を個別に総当たりする"
        Me.Chk_Dif_Zai.UseVisualStyleBackColor = True
        '
        'Chk_Dif_t
        '
        Me.Chk_Dif_t.AutoSize = True
        Me.Chk_Dif_t.Location = New System.Drawing.Point(22, 26)
        Me.Chk_Dif_t.Name = "Chk_Dif_t"
        Me.Chk_Dif_t.Size = New System.Drawing.Size(226, 19)
        Me.Chk_Dif_t.TabIndex = 0
        Me.Chk_Dif_t.Text = "各杭の肉厚を個別に総当たりする"
        Me.Chk_Dif_t.UseVisualStyleBackColor = True
        '
        'Btn_Dis_ParaRlst
        '
        Me.Btn_Dis_ParaRlst.BackColor = System.Drawing.Color.LightCyan
        Me.Btn_Dis_ParaRlst.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Dis_ParaRlst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Dis_ParaRlst.Location = New System.Drawing.Point(726, 466)
        Me.Btn_Dis_ParaRlst.Name = "Btn_Dis_ParaRlst"
        Me.Btn_Dis_ParaRlst.Size = New System.Drawing.Size(170, 40)
        Me.Btn_Dis_ParaRlst.TabIndex = 5
        Me.Btn_Dis_ParaRlst.Text = "結果表示"
        Me.Btn_Dis_ParaRlst.UseVisualStyleBackColor = False
        '
        'Btn_Cal_Para
        '
        Me.Btn_Cal_Para.BackColor = System.Drawing.Color.MistyRose
        Me.Btn_Cal_Para.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Cal_Para.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Cal_Para.ForeColor = System.Drawing.Color.Black
        Me.Btn_Cal_Para.Location = New System.Drawing.Point(726, 408)
        Me.Btn_Cal_Para.Name = "Btn_Cal_Para"
        Me.Btn_Cal_Para.Size = New System.Drawing.Size(170, 40)
        Me.Btn_Cal_Para.TabIndex = 4
        Me.Btn_Cal_Para.Text = "総当たり計算の実行"
        Me.Btn_Cal_Para.UseVisualStyleBackColor = False
        '
        'Grp_Set_Para
        '
        Me.Grp_Set_Para.Controls.Add(Me.Label3)
        Me.Grp_Set_Para.Controls.Add(Me.Tab_Para)
        Me.Grp_Set_Para.Location = New System.Drawing.Point(16, 13)
        Me.Grp_Set_Para.Name = "Grp_Set_Para"
        Me.Grp_Set_Para.Size = New System.Drawing.Size(472, 511)
        Me.Grp_Set_Para.TabIndex = 0
        Me.Grp_Set_Para.TabStop = False
        Me.Grp_Set_Para.Text = "パラメータ設定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(25, 486)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(342, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "(※)総当たり計算では継手なし(上杭長さ0)で計算します"
        '
        'Tab_Para
        '
        Me.Tab_Para.Controls.Add(Me.Tab_Para_Kei)
        Me.Tab_Para.Controls.Add(Me.Tab_Para_Atsu)
        Me.Tab_Para.Controls.Add(Me.Tab_Para_Zai)
        Me.Tab_Para.Location = New System.Drawing.Point(21, 32)
        Me.Tab_Para.Name = "Tab_Para"
        Me.Tab_Para.SelectedIndex = 0
        Me.Tab_Para.Size = New System.Drawing.Size(427, 441)
        Me.Tab_Para.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_Para.TabIndex = 0
        '
        'Tab_Para_Kei
        '
        Me.Tab_Para_Kei.Controls.Add(Me.ChkList_Kei)
        Me.Tab_Para_Kei.Location = New System.Drawing.Point(4, 25)
        Me.Tab_Para_Kei.Name = "Tab_Para_Kei"
        Me.Tab_Para_Kei.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Para_Kei.Size = New System.Drawing.Size(419, 412)
        Me.Tab_Para_Kei.TabIndex = 0
        Me.Tab_Para_Kei.Text = "杭径"
        Me.Tab_Para_Kei.UseVisualStyleBackColor = True
        '
        'ChkList_Kei
        '
        Me.ChkList_Kei.CheckOnClick = True
        Me.ChkList_Kei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkList_Kei.FormattingEnabled = True
        Me.ChkList_Kei.Items.AddRange(New Object() {"φ318.5", "φ355.6", "φ400", "φ406.4", "φ450", "φ457.2", "φ500", "φ508", "φ550", "φ558.8", "φ600", "φ609.6", "φ700", "φ711.2", "φ800", "φ812.8", "φ900", "φ914.4", "φ1000", "φ1016", "φ1100", "φ1117.6", "φ1200", "φ1219.2", "φ1300", "φ1320.8", "φ1400", "φ1422.4", "φ1500", "φ1524", "φ1600", "φ1625.6", "φ1700", "φ1800", "φ1900", "φ2000", "φ2100", "φ2200", "φ2300", "φ2400", "φ2500"})
        Me.ChkList_Kei.Location = New System.Drawing.Point(16, 7)
        Me.ChkList_Kei.Name = "ChkList_Kei"
        Me.ChkList_Kei.Size = New System.Drawing.Size(166, 395)
        Me.ChkList_Kei.TabIndex = 2
        '
        'Tab_Para_Atsu
        '
        Me.Tab_Para_Atsu.Controls.Add(Me.Btn_Kei_R)
        Me.Tab_Para_Atsu.Controls.Add(Me.Btn_Kei_L)
        Me.Tab_Para_Atsu.Controls.Add(Me.ChkList_Atsu_Kui2)
        Me.Tab_Para_Atsu.Controls.Add(Me.ChkList_Atsu_Kui1)
        Me.Tab_Para_Atsu.Controls.Add(Me.Lbl_Atsu_Kui2)
        Me.Tab_Para_Atsu.Controls.Add(Me.Lbl_Atsu_Kui1)
        Me.Tab_Para_Atsu.Controls.Add(Me.Cmb_Kei)
        Me.Tab_Para_Atsu.Controls.Add(Me.Lbl_Atsu_Kui0)
        Me.Tab_Para_Atsu.Controls.Add(Me.Label9)
        Me.Tab_Para_Atsu.Controls.Add(Me.ChkList_Atsu_Kui0)
        Me.Tab_Para_Atsu.Location = New System.Drawing.Point(4, 25)
        Me.Tab_Para_Atsu.Name = "Tab_Para_Atsu"
        Me.Tab_Para_Atsu.Size = New System.Drawing.Size(419, 412)
        Me.Tab_Para_Atsu.TabIndex = 2
        Me.Tab_Para_Atsu.Text = "肉厚"
        Me.Tab_Para_Atsu.UseVisualStyleBackColor = True
        '
        'Btn_Kei_R
        '
        Me.Btn_Kei_R.Location = New System.Drawing.Point(255, 26)
        Me.Btn_Kei_R.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Kei_R.Name = "Btn_Kei_R"
        Me.Btn_Kei_R.Size = New System.Drawing.Size(60, 25)
        Me.Btn_Kei_R.TabIndex = 13
        Me.Btn_Kei_R.Text = ">"
        Me.Btn_Kei_R.UseVisualStyleBackColor = True
        '
        'Btn_Kei_L
        '
        Me.Btn_Kei_L.Location = New System.Drawing.Point(195, 26)
        Me.Btn_Kei_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Kei_L.Name = "Btn_Kei_L"
        Me.Btn_Kei_L.Size = New System.Drawing.Size(60, 25)
        Me.Btn_Kei_L.TabIndex = 12
        Me.Btn_Kei_L.Text = "<"
        Me.Btn_Kei_L.UseVisualStyleBackColor = True
        '
        'ChkList_Atsu_Kui2
        '
        Me.ChkList_Atsu_Kui2.CheckOnClick = True
        Me.ChkList_Atsu_Kui2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkList_Atsu_Kui2.FormattingEnabled = True
        Me.ChkList_Atsu_Kui2.Items.AddRange(New Object() {"全選択", "6", "7", "8", "9", "9.5", "10", "11", "12", "12.7", "13", "14"})
        Me.ChkList_Atsu_Kui2.Location = New System.Drawing.Point(276, 93)
        Me.ChkList_Atsu_Kui2.Name = "ChkList_Atsu_Kui2"
        Me.ChkList_Atsu_Kui2.Size = New System.Drawing.Size(120, 259)
        Me.ChkList_Atsu_Kui2.TabIndex = 4
        '
        'ChkList_Atsu_Kui1
        '
        Me.ChkList_Atsu_Kui1.CheckOnClick = True
        Me.ChkList_Atsu_Kui1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkList_Atsu_Kui1.FormattingEnabled = True
        Me.ChkList_Atsu_Kui1.Items.AddRange(New Object() {"全選択", "6", "7", "8", "9", "9.5", "10", "11", "12", "12.7", "13", "14"})
        Me.ChkList_Atsu_Kui1.Location = New System.Drawing.Point(146, 93)
        Me.ChkList_Atsu_Kui1.Name = "ChkList_Atsu_Kui1"
        Me.ChkList_Atsu_Kui1.Size = New System.Drawing.Size(120, 259)
        Me.ChkList_Atsu_Kui1.TabIndex = 3
        '
        'Lbl_Atsu_Kui2
        '
        Me.Lbl_Atsu_Kui2.AutoSize = True
        Me.Lbl_Atsu_Kui2.Location = New System.Drawing.Point(283, 70)
        Me.Lbl_Atsu_Kui2.Name = "Lbl_Atsu_Kui2"
        Me.Lbl_Atsu_Kui2.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Atsu_Kui2.TabIndex = 11
        Me.Lbl_Atsu_Kui2.Text = "杭3列目"
        '
        'Lbl_Atsu_Kui1
        '
        Me.Lbl_Atsu_Kui1.AutoSize = True
        Me.Lbl_Atsu_Kui1.Location = New System.Drawing.Point(154, 70)
        Me.Lbl_Atsu_Kui1.Name = "Lbl_Atsu_Kui1"
        Me.Lbl_Atsu_Kui1.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Atsu_Kui1.TabIndex = 10
        Me.Lbl_Atsu_Kui1.Text = "杭2列目"
        '
        'Cmb_Kei
        '
        Me.Cmb_Kei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Kei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_Kei.FormattingEnabled = True
        Me.Cmb_Kei.Location = New System.Drawing.Point(80, 27)
        Me.Cmb_Kei.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Kei.Name = "Cmb_Kei"
        Me.Cmb_Kei.Size = New System.Drawing.Size(96, 23)
        Me.Cmb_Kei.TabIndex = 1
        '
        'Lbl_Atsu_Kui0
        '
        Me.Lbl_Atsu_Kui0.AutoSize = True
        Me.Lbl_Atsu_Kui0.Location = New System.Drawing.Point(24, 70)
        Me.Lbl_Atsu_Kui0.Name = "Lbl_Atsu_Kui0"
        Me.Lbl_Atsu_Kui0.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_Atsu_Kui0.TabIndex = 9
        Me.Lbl_Atsu_Kui0.Text = "杭全列"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 15)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "杭径 ："
        '
        'ChkList_Atsu_Kui0
        '
        Me.ChkList_Atsu_Kui0.CheckOnClick = True
        Me.ChkList_Atsu_Kui0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkList_Atsu_Kui0.FormattingEnabled = True
        Me.ChkList_Atsu_Kui0.Items.AddRange(New Object() {"全選択", "6", "7", "8", "9", "9.5", "10", "11", "12", "12.7", "13", "14"})
        Me.ChkList_Atsu_Kui0.Location = New System.Drawing.Point(16, 93)
        Me.ChkList_Atsu_Kui0.Name = "ChkList_Atsu_Kui0"
        Me.ChkList_Atsu_Kui0.Size = New System.Drawing.Size(120, 259)
        Me.ChkList_Atsu_Kui0.TabIndex = 2
        '
        'Tab_Para_Zai
        '
        Me.Tab_Para_Zai.Controls.Add(Me.Lbl_Zai_Kokn2)
        Me.Tab_Para_Zai.Controls.Add(Me.Lbl_Zai_Kokn1)
        Me.Tab_Para_Zai.Controls.Add(Me.ChkList_Zai_Kokn1)
        Me.Tab_Para_Zai.Controls.Add(Me.ChkList_Zai_Kokn2)
        Me.Tab_Para_Zai.Controls.Add(Me.ChkList_Zai_Kokn0)
        Me.Tab_Para_Zai.Controls.Add(Me.Lbl_Zai_Kokn0)
        Me.Tab_Para_Zai.Location = New System.Drawing.Point(4, 25)
        Me.Tab_Para_Zai.Name = "Tab_Para_Zai"
        Me.Tab_Para_Zai.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Para_Zai.Size = New System.Drawing.Size(419, 412)
        Me.Tab_Para_Zai.TabIndex = 1
        Me.Tab_Para_Zai.Text = "材質"
        Me.Tab_Para_Zai.UseVisualStyleBackColor = True
        '
        'Lbl_Zai_Kokn2
        '
        Me.Lbl_Zai_Kokn2.AutoSize = True
        Me.Lbl_Zai_Kokn2.Location = New System.Drawing.Point(283, 70)
        Me.Lbl_Zai_Kokn2.Name = "Lbl_Zai_Kokn2"
        Me.Lbl_Zai_Kokn2.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Zai_Kokn2.TabIndex = 14
        Me.Lbl_Zai_Kokn2.Text = "杭3列目"
        '
        'Lbl_Zai_Kokn1
        '
        Me.Lbl_Zai_Kokn1.AutoSize = True
        Me.Lbl_Zai_Kokn1.Location = New System.Drawing.Point(154, 70)
        Me.Lbl_Zai_Kokn1.Name = "Lbl_Zai_Kokn1"
        Me.Lbl_Zai_Kokn1.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Zai_Kokn1.TabIndex = 13
        Me.Lbl_Zai_Kokn1.Text = "杭2列目"
        '
        'ChkList_Zai_Kokn1
        '
        Me.ChkList_Zai_Kokn1.CheckOnClick = True
        Me.ChkList_Zai_Kokn1.FormattingEnabled = True
        Me.ChkList_Zai_Kokn1.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.ChkList_Zai_Kokn1.Location = New System.Drawing.Point(143, 96)
        Me.ChkList_Zai_Kokn1.Name = "ChkList_Zai_Kokn1"
        Me.ChkList_Zai_Kokn1.Size = New System.Drawing.Size(120, 89)
        Me.ChkList_Zai_Kokn1.TabIndex = 6
        '
        'ChkList_Zai_Kokn2
        '
        Me.ChkList_Zai_Kokn2.CheckOnClick = True
        Me.ChkList_Zai_Kokn2.FormattingEnabled = True
        Me.ChkList_Zai_Kokn2.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.ChkList_Zai_Kokn2.Location = New System.Drawing.Point(272, 96)
        Me.ChkList_Zai_Kokn2.Name = "ChkList_Zai_Kokn2"
        Me.ChkList_Zai_Kokn2.Size = New System.Drawing.Size(120, 89)
        Me.ChkList_Zai_Kokn2.TabIndex = 7
        '
        'ChkList_Zai_Kokn0
        '
        Me.ChkList_Zai_Kokn0.CheckOnClick = True
        Me.ChkList_Zai_Kokn0.FormattingEnabled = True
        Me.ChkList_Zai_Kokn0.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.ChkList_Zai_Kokn0.Location = New System.Drawing.Point(15, 96)
        Me.ChkList_Zai_Kokn0.Name = "ChkList_Zai_Kokn0"
        Me.ChkList_Zai_Kokn0.Size = New System.Drawing.Size(120, 89)
        Me.ChkList_Zai_Kokn0.TabIndex = 5
        '
        'Lbl_Zai_Kokn0
        '
        Me.Lbl_Zai_Kokn0.AutoSize = True
        Me.Lbl_Zai_Kokn0.Location = New System.Drawing.Point(24, 70)
        Me.Lbl_Zai_Kokn0.Name = "Lbl_Zai_Kokn0"
        Me.Lbl_Zai_Kokn0.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_Zai_Kokn0.TabIndex = 12
        Me.Lbl_Zai_Kokn0.Text = "杭全列"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Bt_Help131)
        Me.TabPage2.Controls.Add(Me.Grp_AutoChg_Bzi)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(932, 533)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "杭径毎の形状"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Bt_Help131
        '
        Me.Bt_Help131.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help131.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help131.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help131.Name = "Bt_Help131"
        Me.Bt_Help131.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help131.TabIndex = 44
        Me.Bt_Help131.Text = "ヘルプ"
        Me.Bt_Help131.UseVisualStyleBackColor = True
        '
        'Grp_AutoChg_Bzi
        '
        Me.Grp_AutoChg_Bzi.Controls.Add(Me.Grp_Shp_JbkZahyo)
        Me.Grp_AutoChg_Bzi.Controls.Add(Me.Grp_Shp_Kokn)
        Me.Grp_AutoChg_Bzi.Controls.Add(Me.Grp_Shp_Jbk)
        Me.Grp_AutoChg_Bzi.Controls.Add(Me.Pic_Para_Kozo)
        Me.Grp_AutoChg_Bzi.Controls.Add(Me.Grp_Shp_Ktn)
        Me.Grp_AutoChg_Bzi.Location = New System.Drawing.Point(10, 23)
        Me.Grp_AutoChg_Bzi.Name = "Grp_AutoChg_Bzi"
        Me.Grp_AutoChg_Bzi.Size = New System.Drawing.Size(911, 507)
        Me.Grp_AutoChg_Bzi.TabIndex = 43
        Me.Grp_AutoChg_Bzi.TabStop = False
        Me.Grp_AutoChg_Bzi.Text = "杭径による各部材形状の自動調節"
        '
        'Grp_Shp_JbkZahyo
        '
        Me.Grp_Shp_JbkZahyo.Controls.Add(Me.Pic_Para_Jbk)
        Me.Grp_Shp_JbkZahyo.Location = New System.Drawing.Point(436, 15)
        Me.Grp_Shp_JbkZahyo.Name = "Grp_Shp_JbkZahyo"
        Me.Grp_Shp_JbkZahyo.Size = New System.Drawing.Size(465, 254)
        Me.Grp_Shp_JbkZahyo.TabIndex = 2
        Me.Grp_Shp_JbkZahyo.TabStop = False
        Me.Grp_Shp_JbkZahyo.Text = "上部工幅伸縮に連動させる上部工座標番号を指定(番号を左クリック)"
        '
        'Pic_Para_Jbk
        '
        Me.Pic_Para_Jbk.BackColor = System.Drawing.Color.Black
        Me.Pic_Para_Jbk.Location = New System.Drawing.Point(57, 32)
        Me.Pic_Para_Jbk.Name = "Pic_Para_Jbk"
        Me.Pic_Para_Jbk.Size = New System.Drawing.Size(360, 207)
        Me.Pic_Para_Jbk.TabIndex = 10
        Me.Pic_Para_Jbk.TabStop = False
        '
        'Grp_Shp_Kokn
        '
        Me.Grp_Shp_Kokn.Controls.Add(Me.Label6)
        Me.Grp_Shp_Kokn.Controls.Add(Me.Txt_Kui_Marume)
        Me.Grp_Shp_Kokn.Controls.Add(Me.Label5)
        Me.Grp_Shp_Kokn.Controls.Add(Me.Label44)
        Me.Grp_Shp_Kokn.Controls.Add(Me.Label45)
        Me.Grp_Shp_Kokn.Controls.Add(Me.Label46)
        Me.Grp_Shp_Kokn.Controls.Add(Me.Txt_Kui_Ume)
        Me.Grp_Shp_Kokn.Location = New System.Drawing.Point(17, 419)
        Me.Grp_Shp_Kokn.Name = "Grp_Shp_Kokn"
        Me.Grp_Shp_Kokn.Size = New System.Drawing.Size(406, 77)
        Me.Grp_Shp_Kokn.TabIndex = 1
        Me.Grp_Shp_Kokn.TabStop = False
        Me.Grp_Shp_Kokn.Text = "杭"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(359, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 15)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "(m)"
        '
        'Txt_Kui_Marume
        '
        Me.Txt_Kui_Marume.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Kui_Marume.Location = New System.Drawing.Point(283, 49)
        Me.Txt_Kui_Marume.Name = "Txt_Kui_Marume"
        Me.Txt_Kui_Marume.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Kui_Marume.TabIndex = 47
        Me.Txt_Kui_Marume.Text = "1.00"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(99, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 15)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "杭長延長時の丸め単位"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(23, 25)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(92, 15)
        Me.Label44.TabIndex = 45
        Me.Label44.Text = "b：埋め込み長(鉛直方向長さ)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(359, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(22, 15)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "倍"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(231, 26)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(49, 15)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "杭径の"
        '
        'Txt_Kui_Ume
        '
        Me.Txt_Kui_Ume.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Kui_Ume.Location = New System.Drawing.Point(283, 22)
        Me.Txt_Kui_Ume.Name = "Txt_Kui_Ume"
        Me.Txt_Kui_Ume.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Kui_Ume.TabIndex = 0
        Me.Txt_Kui_Ume.Text = "1.00"
        '
        'Grp_Shp_Jbk
        '
        Me.Grp_Shp_Jbk.Controls.Add(Me.Pnl_Jbk_a3)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Pnl_Jbk_a2)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Lbl_Jbk_a4)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Label30)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Label36)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Txt_Jbk_a4)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Lbl_Jbk_a1)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Label23)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Label24)
        Me.Grp_Shp_Jbk.Controls.Add(Me.Txt_Jbk_a1)
        Me.Grp_Shp_Jbk.Location = New System.Drawing.Point(17, 272)
        Me.Grp_Shp_Jbk.Name = "Grp_Shp_Jbk"
        Me.Grp_Shp_Jbk.Size = New System.Drawing.Size(406, 141)
        Me.Grp_Shp_Jbk.TabIndex = 0
        Me.Grp_Shp_Jbk.TabStop = False
        Me.Grp_Shp_Jbk.Text = "上部工"
        '
        'Pnl_Jbk_a3
        '
        Me.Pnl_Jbk_a3.Controls.Add(Me.Label26)
        Me.Pnl_Jbk_a3.Controls.Add(Me.Txt_Jbk_a3)
        Me.Pnl_Jbk_a3.Controls.Add(Me.Label35)
        Me.Pnl_Jbk_a3.Controls.Add(Me.Lbl_Jbk_a3)
        Me.Pnl_Jbk_a3.Location = New System.Drawing.Point(12, 76)
        Me.Pnl_Jbk_a3.Name = "Pnl_Jbk_a3"
        Me.Pnl_Jbk_a3.Size = New System.Drawing.Size(388, 25)
        Me.Pnl_Jbk_a3.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(346, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 15)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "倍"
        '
        'Txt_Jbk_a3
        '
        Me.Txt_Jbk_a3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Jbk_a3.Location = New System.Drawing.Point(269, 2)
        Me.Txt_Jbk_a3.Name = "Txt_Jbk_a3"
        Me.Txt_Jbk_a3.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Jbk_a3.TabIndex = 2
        Me.Txt_Jbk_a3.Text = "2.50"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(217, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(49, 15)
        Me.Label35.TabIndex = 51
        Me.Label35.Text = "杭径の"
        '
        'Lbl_Jbk_a3
        '
        Me.Lbl_Jbk_a3.AutoSize = True
        Me.Lbl_Jbk_a3.Location = New System.Drawing.Point(4, 5)
        Me.Lbl_Jbk_a3.Name = "Lbl_Jbk_a3"
        Me.Lbl_Jbk_a3.Size = New System.Drawing.Size(201, 15)
        Me.Lbl_Jbk_a3.TabIndex = 53
        Me.Lbl_Jbk_a3.Text = "a3：杭軸(2列目)～杭軸(3列目)"
        '
        'Pnl_Jbk_a2
        '
        Me.Pnl_Jbk_a2.Controls.Add(Me.Label33)
        Me.Pnl_Jbk_a2.Controls.Add(Me.Txt_Jbk_a2)
        Me.Pnl_Jbk_a2.Controls.Add(Me.Label34)
        Me.Pnl_Jbk_a2.Controls.Add(Me.Lbl_Jbk_a2)
        Me.Pnl_Jbk_a2.Location = New System.Drawing.Point(12, 47)
        Me.Pnl_Jbk_a2.Name = "Pnl_Jbk_a2"
        Me.Pnl_Jbk_a2.Size = New System.Drawing.Size(388, 25)
        Me.Pnl_Jbk_a2.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(347, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 15)
        Me.Label33.TabIndex = 48
        Me.Label33.Text = "倍"
        '
        'Txt_Jbk_a2
        '
        Me.Txt_Jbk_a2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Jbk_a2.Location = New System.Drawing.Point(270, 2)
        Me.Txt_Jbk_a2.Name = "Txt_Jbk_a2"
        Me.Txt_Jbk_a2.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Jbk_a2.TabIndex = 1
        Me.Txt_Jbk_a2.Text = "2.50"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(218, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(49, 15)
        Me.Label34.TabIndex = 47
        Me.Label34.Text = "杭径の"
        '
        'Lbl_Jbk_a2
        '
        Me.Lbl_Jbk_a2.AutoSize = True
        Me.Lbl_Jbk_a2.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_Jbk_a2.Name = "Lbl_Jbk_a2"
        Me.Lbl_Jbk_a2.Size = New System.Drawing.Size(201, 15)
        Me.Lbl_Jbk_a2.TabIndex = 49
        Me.Lbl_Jbk_a2.Text = "a2：杭軸(1列目)～杭軸(2列目)"
        '
        'Lbl_Jbk_a4
        '
        Me.Lbl_Jbk_a4.AutoSize = True
        Me.Lbl_Jbk_a4.Location = New System.Drawing.Point(17, 110)
        Me.Lbl_Jbk_a4.Name = "Lbl_Jbk_a4"
        Me.Lbl_Jbk_a4.Size = New System.Drawing.Size(198, 15)
        Me.Lbl_Jbk_a4.TabIndex = 57
        Me.Lbl_Jbk_a4.Text = "a4：杭軸(3列目)～上部工右端"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(359, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 15)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "倍"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(230, 110)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 15)
        Me.Label36.TabIndex = 55
        Me.Label36.Text = "杭径の"
        '
        'Txt_Jbk_a4
        '
        Me.Txt_Jbk_a4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Jbk_a4.Location = New System.Drawing.Point(282, 106)
        Me.Txt_Jbk_a4.Name = "Txt_Jbk_a4"
        Me.Txt_Jbk_a4.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Jbk_a4.TabIndex = 4
        Me.Txt_Jbk_a4.Text = "1.00"
        '
        'Lbl_Jbk_a1
        '
        Me.Lbl_Jbk_a1.AutoSize = True
        Me.Lbl_Jbk_a1.Location = New System.Drawing.Point(17, 25)
        Me.Lbl_Jbk_a1.Name = "Lbl_Jbk_a1"
        Me.Lbl_Jbk_a1.Size = New System.Drawing.Size(198, 15)
        Me.Lbl_Jbk_a1.TabIndex = 45
        Me.Lbl_Jbk_a1.Text = "a1：上部工左端～杭軸(1列目)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(359, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 15)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "倍"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(230, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 15)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "杭径の"
        '
        'Txt_Jbk_a1
        '
        Me.Txt_Jbk_a1.BackColor = System.Drawing.Color.White
        Me.Txt_Jbk_a1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Jbk_a1.Location = New System.Drawing.Point(282, 21)
        Me.Txt_Jbk_a1.Name = "Txt_Jbk_a1"
        Me.Txt_Jbk_a1.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Jbk_a1.TabIndex = 1
        Me.Txt_Jbk_a1.Text = "1.00"
        '
        'Pic_Para_Kozo
        '
        Me.Pic_Para_Kozo.BackColor = System.Drawing.Color.Black
        Me.Pic_Para_Kozo.ErrorImage = Nothing
        Me.Pic_Para_Kozo.Location = New System.Drawing.Point(53, 23)
        Me.Pic_Para_Kozo.Name = "Pic_Para_Kozo"
        Me.Pic_Para_Kozo.Size = New System.Drawing.Size(345, 242)
        Me.Pic_Para_Kozo.TabIndex = 46
        Me.Pic_Para_Kozo.TabStop = False
        '
        'Grp_Shp_Ktn
        '
        Me.Grp_Shp_Ktn.Controls.Add(Me.GroupBox4)
        Me.Grp_Shp_Ktn.Location = New System.Drawing.Point(436, 272)
        Me.Grp_Shp_Ktn.Name = "Grp_Shp_Ktn"
        Me.Grp_Shp_Ktn.Size = New System.Drawing.Size(465, 224)
        Me.Grp_Shp_Ktn.TabIndex = 3
        Me.Grp_Shp_Ktn.TabStop = False
        Me.Grp_Shp_Ktn.Text = "カーテン版"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Pic_Ktn_Type)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Txt_Ktn_Slope)
        Me.GroupBox4.Controls.Add(Me.Chk_Ktn_Kaburi)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Txt_Ktn_Kaburi2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Txt_Ktn_Kaburi1)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(446, 195)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "かぶり厚さ(m)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(245, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 15)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "n：勾配比率"
        '
        'Txt_Ktn_Slope
        '
        Me.Txt_Ktn_Slope.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Ktn_Slope.Location = New System.Drawing.Point(355, 86)
        Me.Txt_Ktn_Slope.Name = "Txt_Ktn_Slope"
        Me.Txt_Ktn_Slope.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Ktn_Slope.TabIndex = 2
        Me.Txt_Ktn_Slope.Text = "0.000"
        '
        'Chk_Ktn_Kaburi
        '
        Me.Chk_Ktn_Kaburi.AutoSize = True
        Me.Chk_Ktn_Kaburi.Location = New System.Drawing.Point(240, 129)
        Me.Chk_Ktn_Kaburi.Name = "Chk_Ktn_Kaburi"
        Me.Chk_Ktn_Kaburi.Size = New System.Drawing.Size(200, 49)
        Me.Chk_Ktn_Kaburi.TabIndex = 3
        Me.Chk_Ktn_Kaburi.Text = "かぶり厚さ1を自動調節して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "カーテン版前面と上部工前面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "を同位置にする"
        Me.Chk_Ktn_Kaburi.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(245, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "b：かぶり厚さ2"
        '
        'Txt_Ktn_Kaburi2
        '
        Me.Txt_Ktn_Kaburi2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Ktn_Kaburi2.Location = New System.Drawing.Point(355, 57)
        Me.Txt_Ktn_Kaburi2.Name = "Txt_Ktn_Kaburi2"
        Me.Txt_Ktn_Kaburi2.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Ktn_Kaburi2.TabIndex = 1
        Me.Txt_Ktn_Kaburi2.Text = "0.000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(245, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "a：かぶり厚さ1"
        '
        'Txt_Ktn_Kaburi1
        '
        Me.Txt_Ktn_Kaburi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Ktn_Kaburi1.Location = New System.Drawing.Point(355, 29)
        Me.Txt_Ktn_Kaburi1.Name = "Txt_Ktn_Kaburi1"
        Me.Txt_Ktn_Kaburi1.Size = New System.Drawing.Size(70, 22)
        Me.Txt_Ktn_Kaburi1.TabIndex = 0
        Me.Txt_Ktn_Kaburi1.Text = "0.000"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Pic_Ktn_Type
        '
        Me.Pic_Ktn_Type.BackColor = System.Drawing.Color.Black
        Me.Pic_Ktn_Type.Location = New System.Drawing.Point(11, 25)
        Me.Pic_Ktn_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Ktn_Type.Name = "Pic_Ktn_Type"
        Me.Pic_Ktn_Type.Size = New System.Drawing.Size(222, 157)
        Me.Pic_Ktn_Type.TabIndex = 54
        Me.Pic_Ktn_Type.TabStop = False
        '
        'frmTabPara
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tab_C011)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabPara"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "総当たり計算の設定"
        Me.Tab_C011.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Grp_Prst_AutoBzi.ResumeLayout(False)
        Me.Grp_Prst_AutoBzi.PerformLayout()
        Me.Grp_Prst_Jkn.ResumeLayout(False)
        Me.Grp_Prst_Jkn.PerformLayout()
        Me.Grp_Set_Para.ResumeLayout(False)
        Me.Grp_Set_Para.PerformLayout()
        Me.Tab_Para.ResumeLayout(False)
        Me.Tab_Para_Kei.ResumeLayout(False)
        Me.Tab_Para_Atsu.ResumeLayout(False)
        Me.Tab_Para_Atsu.PerformLayout()
        Me.Tab_Para_Zai.ResumeLayout(False)
        Me.Tab_Para_Zai.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Grp_AutoChg_Bzi.ResumeLayout(False)
        Me.Grp_Shp_JbkZahyo.ResumeLayout(False)
        CType(Me.Pic_Para_Jbk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_Shp_Kokn.ResumeLayout(False)
        Me.Grp_Shp_Kokn.PerformLayout()
        Me.Grp_Shp_Jbk.ResumeLayout(False)
        Me.Grp_Shp_Jbk.PerformLayout()
        Me.Pnl_Jbk_a3.ResumeLayout(False)
        Me.Pnl_Jbk_a3.PerformLayout()
        Me.Pnl_Jbk_a2.ResumeLayout(False)
        Me.Pnl_Jbk_a2.PerformLayout()
        CType(Me.Pic_Para_Kozo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_Shp_Ktn.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.Pic_Ktn_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C011 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Grp_Set_Para As System.Windows.Forms.GroupBox
    Friend WithEvents Tab_Para As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Para_Kei As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Para_Zai As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Para_Atsu As System.Windows.Forms.TabPage
    Friend WithEvents ChkList_Zai_Kokn1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ChkList_Atsu_Kui0 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ChkList_Atsu_Kui2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ChkList_Atsu_Kui1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Lbl_Atsu_Kui2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Atsu_Kui1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Atsu_Kui0 As System.Windows.Forms.Label
    Friend WithEvents ChkList_Zai_Kokn2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Lbl_Zai_Kokn2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Zai_Kokn1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Zai_Kokn0 As System.Windows.Forms.Label
    Friend WithEvents ChkList_Zai_Kokn0 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ChkList_Kei As System.Windows.Forms.CheckedListBox
    Friend WithEvents Pic_Para_Kozo As System.Windows.Forms.PictureBox
    Friend WithEvents Grp_Shp_Jbk As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Jbk_a4 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Txt_Jbk_a4 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Jbk_a3 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_Jbk_a3 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Jbk_a2 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Txt_Jbk_a2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Jbk_a1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt_Jbk_a1 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Shp_Kokn As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Txt_Kui_Ume As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Kei As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Cal_Para As System.Windows.Forms.Button
    Friend WithEvents Btn_Dis_ParaRlst As System.Windows.Forms.Button
    Friend WithEvents Grp_Prst_Jkn As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Dif_Zai As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Dif_t As System.Windows.Forms.CheckBox
    Friend WithEvents Grp_Shp_JbkZahyo As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_Para_Jbk As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Chk_Para As System.Windows.Forms.Button
    Friend WithEvents Grp_Shp_Ktn As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ktn_Kaburi2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ktn_Kaburi1 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Ktn_Kaburi As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_Jbk_a2 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Jbk_a3 As System.Windows.Forms.Panel
    Friend WithEvents Grp_Prst_AutoBzi As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Buzai_Auto As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_Kui_Marume As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ktn_Slope As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Kei_R As System.Windows.Forms.Button
    Friend WithEvents Btn_Kei_L As System.Windows.Forms.Button
    Friend WithEvents Bt_Help130 As System.Windows.Forms.Button
    Friend WithEvents Bt_Help131 As System.Windows.Forms.Button
    Friend WithEvents Grp_AutoChg_Bzi As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_Ktn_Type As System.Windows.Forms.PictureBox
End Class
