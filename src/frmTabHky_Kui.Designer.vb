<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabHky_Kui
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Gpb_gm07 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm002 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm000 = New System.Windows.Forms.RadioButton()
        Me.Pic_Hky_Kui = New System.Windows.Forms.PictureBox()
        Me.Pnl_gm000 = New System.Windows.Forms.Panel()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Pnl_gm003 = New System.Windows.Forms.Panel()
        Me.Txt_gm003 = New As_CustomControl.As_TextBox()
        Me.Txt_gm000 = New As_CustomControl.As_TextBox()
        Me.Txt_gm001 = New As_CustomControl.As_TextBox()
        Me.Txt_gm002 = New As_CustomControl.As_TextBox()
        Me.Pnl_gm001 = New System.Windows.Forms.Panel()
        Me.Chk_gm0500 = New System.Windows.Forms.CheckBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Pnl_gm004 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0500 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0509 = New As_CustomControl.As_TextBox()
        Me.Txt_gm008 = New As_CustomControl.As_TextBox()
        Me.Txt_gm007 = New As_CustomControl.As_TextBox()
        Me.Txt_gm004 = New As_CustomControl.As_TextBox()
        Me.Txt_gm005 = New As_CustomControl.As_TextBox()
        Me.Txt_gm006 = New As_CustomControl.As_TextBox()
        Me.Pnl_gm002 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Pnl_gm005 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0501 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm011 = New As_CustomControl.As_TextBox()
        Me.Txt_gm009 = New As_CustomControl.As_TextBox()
        Me.Txt_gm010 = New As_CustomControl.As_TextBox()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GridofStad = New AEC_GRID()
        Me.GridofSlit = New AEC_GRID()
        Me.Pnl_Hky_Stad = New System.Windows.Forms.Panel()
        Me.Pnl_Hky_Slit = New System.Windows.Forms.Panel()
        Me.Gpb_gm07.SuspendLayout()
        CType(Me.Pic_Hky_Kui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm000.SuspendLayout()
        Me.Pnl_gm003.SuspendLayout()
        Me.Pnl_gm001.SuspendLayout()
        Me.Pnl_gm004.SuspendLayout()
        Me.Pnl_gm002.SuspendLayout()
        Me.Pnl_gm005.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.GridofStad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofSlit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Hky_Stad.SuspendLayout()
        Me.Pnl_Hky_Slit.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gpb_gm07
        '
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm002)
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm001)
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm000)
        Me.Gpb_gm07.Location = New System.Drawing.Point(365, 23)
        Me.Gpb_gm07.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm07.Name = "Gpb_gm07"
        Me.Gpb_gm07.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm07.Size = New System.Drawing.Size(305, 101)
        Me.Gpb_gm07.TabIndex = 1
        Me.Gpb_gm07.TabStop = False
        Me.Gpb_gm07.Text = "補強・補修方法"
        '
        'Opt_gm002
        '
        Me.Opt_gm002.AutoSize = True
        Me.Opt_gm002.Location = New System.Drawing.Point(29, 70)
        Me.Opt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm002.Name = "Opt_gm002"
        Me.Opt_gm002.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm002.TabIndex = 2
        Me.Opt_gm002.TabStop = True
        Me.Opt_gm002.Text = "鉄板被覆"
        Me.Opt_gm002.UseVisualStyleBackColor = True
        '
        'Opt_gm001
        '
        Me.Opt_gm001.AutoSize = True
        Me.Opt_gm001.Location = New System.Drawing.Point(29, 46)
        Me.Opt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm001.Name = "Opt_gm001"
        Me.Opt_gm001.Size = New System.Drawing.Size(118, 19)
        Me.Opt_gm001.TabIndex = 1
        Me.Opt_gm001.TabStop = True
        Me.Opt_gm001.Text = "コンクリート被覆"
        Me.Opt_gm001.UseVisualStyleBackColor = True
        '
        'Opt_gm000
        '
        Me.Opt_gm000.AutoSize = True
        Me.Opt_gm000.Location = New System.Drawing.Point(29, 22)
        Me.Opt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm000.Name = "Opt_gm000"
        Me.Opt_gm000.Size = New System.Drawing.Size(79, 19)
        Me.Opt_gm000.TabIndex = 0
        Me.Opt_gm000.TabStop = True
        Me.Opt_gm000.Text = "補強なし"
        Me.Opt_gm000.UseVisualStyleBackColor = True
        '
        'Pic_Hky_Kui
        '
        Me.Pic_Hky_Kui.BackColor = System.Drawing.Color.Black
        Me.Pic_Hky_Kui.Location = New System.Drawing.Point(31, 23)
        Me.Pic_Hky_Kui.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Hky_Kui.Name = "Pic_Hky_Kui"
        Me.Pic_Hky_Kui.Size = New System.Drawing.Size(278, 294)
        Me.Pic_Hky_Kui.TabIndex = 44
        Me.Pic_Hky_Kui.TabStop = False
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Label162)
        Me.Pnl_gm000.Controls.Add(Me.Label163)
        Me.Pnl_gm000.Controls.Add(Me.Label159)
        Me.Pnl_gm000.Controls.Add(Me.Label151)
        Me.Pnl_gm000.Controls.Add(Me.Label158)
        Me.Pnl_gm000.Controls.Add(Me.Label157)
        Me.Pnl_gm000.Controls.Add(Me.Label156)
        Me.Pnl_gm000.Controls.Add(Me.Label154)
        Me.Pnl_gm000.Controls.Add(Me.Label155)
        Me.Pnl_gm000.Controls.Add(Me.Label150)
        Me.Pnl_gm000.Location = New System.Drawing.Point(365, 132)
        Me.Pnl_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(230, 97)
        Me.Pnl_gm000.TabIndex = 46
        '
        'Label162
        '
        Me.Label162.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label162.Location = New System.Drawing.Point(205, 71)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(8, 9)
        Me.Label162.TabIndex = 12
        Me.Label162.Text = "3"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(164, 75)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(58, 15)
        Me.Label163.TabIndex = 13
        Me.Label163.Text = "(kN/m )"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(7, 5)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(155, 15)
        Me.Label159.TabIndex = 2
        Me.Label159.Text = "補強・補修　上限　標高"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(7, 53)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(72, 15)
        Me.Label151.TabIndex = 10
        Me.Label151.Text = "ヤング係数"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(7, 28)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(155, 15)
        Me.Label158.TabIndex = 3
        Me.Label158.Text = "補強・補修　下限　標高"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(7, 75)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(97, 15)
        Me.Label157.TabIndex = 4
        Me.Label157.Text = "単位体積重量"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(194, 5)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(28, 15)
        Me.Label156.TabIndex = 5
        Me.Label156.Text = "(m)"
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label154.Location = New System.Drawing.Point(206, 48)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(8, 9)
        Me.Label154.TabIndex = 7
        Me.Label154.Text = "2"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(194, 28)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(28, 15)
        Me.Label155.TabIndex = 6
        Me.Label155.Text = "(m)"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(153, 52)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(69, 15)
        Me.Label150.TabIndex = 11
        Me.Label150.Text = "(kN/mm )"
        '
        'Pnl_gm003
        '
        Me.Pnl_gm003.Controls.Add(Me.Txt_gm003)
        Me.Pnl_gm003.Controls.Add(Me.Txt_gm000)
        Me.Pnl_gm003.Controls.Add(Me.Txt_gm001)
        Me.Pnl_gm003.Controls.Add(Me.Txt_gm002)
        Me.Pnl_gm003.Location = New System.Drawing.Point(594, 132)
        Me.Pnl_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm003.Name = "Pnl_gm003"
        Me.Pnl_gm003.Size = New System.Drawing.Size(100, 97)
        Me.Pnl_gm003.TabIndex = 45
        '
        'Txt_gm003
        '
        Me.Txt_gm003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm003.Keta = 3
        Me.Txt_gm003.Location = New System.Drawing.Point(3, 73)
        Me.Txt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm003.Name = "Txt_gm003"
        Me.Txt_gm003.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm003.TabIndex = 3
        '
        'Txt_gm000
        '
        Me.Txt_gm000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm000.Keta = 3
        Me.Txt_gm000.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm000.Name = "Txt_gm000"
        Me.Txt_gm000.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm000.TabIndex = 0
        '
        'Txt_gm001
        '
        Me.Txt_gm001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm001.Keta = 3
        Me.Txt_gm001.Location = New System.Drawing.Point(3, 25)
        Me.Txt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm001.Name = "Txt_gm001"
        Me.Txt_gm001.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm001.TabIndex = 1
        '
        'Txt_gm002
        '
        Me.Txt_gm002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm002.Keta = 3
        Me.Txt_gm002.Location = New System.Drawing.Point(3, 49)
        Me.Txt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm002.Name = "Txt_gm002"
        Me.Txt_gm002.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm002.TabIndex = 2
        '
        'Pnl_gm001
        '
        Me.Pnl_gm001.Controls.Add(Me.Chk_gm0500)
        Me.Pnl_gm001.Controls.Add(Me.Label174)
        Me.Pnl_gm001.Controls.Add(Me.Label175)
        Me.Pnl_gm001.Controls.Add(Me.Label172)
        Me.Pnl_gm001.Controls.Add(Me.Label173)
        Me.Pnl_gm001.Controls.Add(Me.Label170)
        Me.Pnl_gm001.Controls.Add(Me.Label171)
        Me.Pnl_gm001.Controls.Add(Me.Label168)
        Me.Pnl_gm001.Controls.Add(Me.Label169)
        Me.Pnl_gm001.Controls.Add(Me.Label166)
        Me.Pnl_gm001.Controls.Add(Me.Label167)
        Me.Pnl_gm001.Controls.Add(Me.Label164)
        Me.Pnl_gm001.Controls.Add(Me.Label165)
        Me.Pnl_gm001.Location = New System.Drawing.Point(365, 228)
        Me.Pnl_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm001.Name = "Pnl_gm001"
        Me.Pnl_gm001.Size = New System.Drawing.Size(230, 148)
        Me.Pnl_gm001.TabIndex = 47
        '
        'Chk_gm0500
        '
        Me.Chk_gm0500.AutoSize = True
        Me.Chk_gm0500.Location = New System.Drawing.Point(8, 122)
        Me.Chk_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0500.Name = "Chk_gm0500"
        Me.Chk_gm0500.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0500.TabIndex = 26
        Me.Chk_gm0500.Text = "鉄筋径"
        Me.Chk_gm0500.UseVisualStyleBackColor = True
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(7, 189)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(81, 15)
        Me.Label174.TabIndex = 24
        Me.Label174.Text = "水セメント比"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(215, 189)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(25, 15)
        Me.Label175.TabIndex = 25
        Me.Label175.Text = "(%)"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(7, 99)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(73, 15)
        Me.Label172.TabIndex = 22
        Me.Label172.Text = "スタッド高さ"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(183, 101)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(39, 15)
        Me.Label173.TabIndex = 23
        Me.Label173.Text = "(mm)"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(7, 76)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(78, 15)
        Me.Label170.TabIndex = 20
        Me.Label170.Text = "スタッド軸径"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(183, 77)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(39, 15)
        Me.Label171.TabIndex = 21
        Me.Label171.Text = "(mm)"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(7, 53)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(70, 15)
        Me.Label168.TabIndex = 18
        Me.Label168.Text = "有効かぶり"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(183, 53)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(39, 15)
        Me.Label169.TabIndex = 19
        Me.Label169.Text = "(mm)"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(7, 29)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(67, 15)
        Me.Label166.TabIndex = 16
        Me.Label166.Text = "鉄筋本数"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(190, 29)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(32, 15)
        Me.Label167.TabIndex = 17
        Me.Label167.Text = "(本)"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(7, 5)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(85, 15)
        Me.Label164.TabIndex = 14
        Me.Label164.Text = "コンクリート厚"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(183, 5)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(39, 15)
        Me.Label165.TabIndex = 15
        Me.Label165.Text = "(mm)"
        '
        'Pnl_gm004
        '
        Me.Pnl_gm004.Controls.Add(Me.Cmb_gm0500)
        Me.Pnl_gm004.Controls.Add(Me.Txt_gm0509)
        Me.Pnl_gm004.Controls.Add(Me.Txt_gm008)
        Me.Pnl_gm004.Controls.Add(Me.Txt_gm007)
        Me.Pnl_gm004.Controls.Add(Me.Txt_gm004)
        Me.Pnl_gm004.Controls.Add(Me.Txt_gm005)
        Me.Pnl_gm004.Controls.Add(Me.Txt_gm006)
        Me.Pnl_gm004.Location = New System.Drawing.Point(594, 228)
        Me.Pnl_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm004.Name = "Pnl_gm004"
        Me.Pnl_gm004.Size = New System.Drawing.Size(100, 148)
        Me.Pnl_gm004.TabIndex = 48
        '
        'Cmb_gm0500
        '
        Me.Cmb_gm0500.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0500.FormattingEnabled = True
        Me.Cmb_gm0500.Location = New System.Drawing.Point(3, 123)
        Me.Cmb_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0500.Name = "Cmb_gm0500"
        Me.Cmb_gm0500.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0500.TabIndex = 6
        '
        'Txt_gm0509
        '
        Me.Txt_gm0509.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Txt_gm0509.Keta = 0
        Me.Txt_gm0509.Location = New System.Drawing.Point(7, 170)
        Me.Txt_gm0509.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0509.Name = "Txt_gm0509"
        Me.Txt_gm0509.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0509.TabIndex = 5
        '
        'Txt_gm008
        '
        Me.Txt_gm008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm008.Keta = 0
        Me.Txt_gm008.Location = New System.Drawing.Point(3, 98)
        Me.Txt_gm008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm008.Name = "Txt_gm008"
        Me.Txt_gm008.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm008.TabIndex = 4
        '
        'Txt_gm007
        '
        Me.Txt_gm007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm007.Keta = 0
        Me.Txt_gm007.Location = New System.Drawing.Point(3, 74)
        Me.Txt_gm007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm007.Name = "Txt_gm007"
        Me.Txt_gm007.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm007.TabIndex = 3
        '
        'Txt_gm004
        '
        Me.Txt_gm004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm004.Keta = 0
        Me.Txt_gm004.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm004.Name = "Txt_gm004"
        Me.Txt_gm004.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm004.TabIndex = 0
        '
        'Txt_gm005
        '
        Me.Txt_gm005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm005.Keta = 0
        Me.Txt_gm005.Location = New System.Drawing.Point(3, 26)
        Me.Txt_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm005.Name = "Txt_gm005"
        Me.Txt_gm005.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm005.TabIndex = 1
        '
        'Txt_gm006
        '
        Me.Txt_gm006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm006.Keta = 0
        Me.Txt_gm006.Location = New System.Drawing.Point(3, 50)
        Me.Txt_gm006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm006.Name = "Txt_gm006"
        Me.Txt_gm006.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm006.TabIndex = 2
        '
        'Pnl_gm002
        '
        Me.Pnl_gm002.Controls.Add(Me.Label14)
        Me.Pnl_gm002.Controls.Add(Me.Label180)
        Me.Pnl_gm002.Controls.Add(Me.Label179)
        Me.Pnl_gm002.Controls.Add(Me.Label178)
        Me.Pnl_gm002.Controls.Add(Me.Label176)
        Me.Pnl_gm002.Controls.Add(Me.Label177)
        Me.Pnl_gm002.Location = New System.Drawing.Point(365, 375)
        Me.Pnl_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm002.Name = "Pnl_gm002"
        Me.Pnl_gm002.Size = New System.Drawing.Size(230, 105)
        Me.Pnl_gm002.TabIndex = 49
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(183, 58)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 15)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "(mm)"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(6, 82)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(82, 15)
        Me.Label180.TabIndex = 20
        Me.Label180.Text = "溶接低減率"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(6, 58)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(75, 15)
        Me.Label179.TabIndex = 19
        Me.Label179.Text = "溶接のど厚"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(6, 31)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(67, 15)
        Me.Label178.TabIndex = 18
        Me.Label178.Text = "鋼材種類"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(6, 6)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(52, 15)
        Me.Label176.TabIndex = 16
        Me.Label176.Text = "鋼板厚"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(183, 5)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(39, 15)
        Me.Label177.TabIndex = 17
        Me.Label177.Text = "(mm)"
        '
        'Pnl_gm005
        '
        Me.Pnl_gm005.Controls.Add(Me.Cmb_gm0501)
        Me.Pnl_gm005.Controls.Add(Me.Txt_gm011)
        Me.Pnl_gm005.Controls.Add(Me.Txt_gm009)
        Me.Pnl_gm005.Controls.Add(Me.Txt_gm010)
        Me.Pnl_gm005.Location = New System.Drawing.Point(594, 375)
        Me.Pnl_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm005.Name = "Pnl_gm005"
        Me.Pnl_gm005.Size = New System.Drawing.Size(100, 105)
        Me.Pnl_gm005.TabIndex = 50
        '
        'Cmb_gm0501
        '
        Me.Cmb_gm0501.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0501.FormattingEnabled = True
        Me.Cmb_gm0501.Location = New System.Drawing.Point(3, 27)
        Me.Cmb_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0501.Name = "Cmb_gm0501"
        Me.Cmb_gm0501.Size = New System.Drawing.Size(93, 23)
        Me.Cmb_gm0501.TabIndex = 1
        '
        'Txt_gm011
        '
        Me.Txt_gm011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm011.Keta = 1
        Me.Txt_gm011.Location = New System.Drawing.Point(3, 77)
        Me.Txt_gm011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm011.Name = "Txt_gm011"
        Me.Txt_gm011.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm011.TabIndex = 3
        '
        'Txt_gm009
        '
        Me.Txt_gm009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm009.Keta = 0
        Me.Txt_gm009.Location = New System.Drawing.Point(3, 2)
        Me.Txt_gm009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm009.Name = "Txt_gm009"
        Me.Txt_gm009.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm009.TabIndex = 0
        '
        'Txt_gm010
        '
        Me.Txt_gm010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm010.Keta = 0
        Me.Txt_gm010.Location = New System.Drawing.Point(3, 53)
        Me.Txt_gm010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm010.Name = "Txt_gm010"
        Me.Txt_gm010.Size = New System.Drawing.Size(93, 22)
        Me.Txt_gm010.TabIndex = 2
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(540, 507)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(98, 30)
        Me.Bt_OK.TabIndex = 53
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(638, 507)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(98, 30)
        Me.Bt_Cancel.TabIndex = 54
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 541)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(760, 22)
        Me.StatusStrip1.TabIndex = 55
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridofStad
        '
        Me.GridofStad.AEC_Cell_Col_Flg = True
        Me.GridofStad.AEC_Cell_EditFlg = True
        Me.GridofStad.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofStad.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofStad.AEC_Cell_TxtEditFlg = True
        Me.GridofStad.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofStad.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofStad.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofStad.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofStad.AEC_EnterFlg = False
        Me.GridofStad.AEC_GridName = ""
        Me.GridofStad.AEC_Gyo_CFlg = False
        Me.GridofStad.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofStad.AEC_HelpMsgCtl = Nothing
        Me.GridofStad.AEC_HelpMsgFlag = False
        Me.GridofStad.Aec_Img_Click_Flg = True
        Me.GridofStad.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofStad.AEC_KeyCmdDelFlg = False
        Me.GridofStad.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofStad.AEC_LineMenuFlag = False
        Me.GridofStad.AEC_LineNoFlag = False
        Me.GridofStad.AEC_RowCount = CType(0, Short)
        Me.GridofStad.AEC_SelectCellColor_Flg = False
        Me.GridofStad.AllowUserToAddRows = False
        Me.GridofStad.AllowUserToDeleteRows = False
        Me.GridofStad.AllowUserToResizeColumns = False
        Me.GridofStad.AllowUserToResizeRows = False
        Me.GridofStad.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStad.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofStad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofStad.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofStad.Location = New System.Drawing.Point(4, 4)
        Me.GridofStad.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofStad.Name = "GridofStad"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStad.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofStad.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofStad.RowTemplate.Height = 18
        Me.GridofStad.ShowCellToolTips = False
        Me.GridofStad.Size = New System.Drawing.Size(274, 66)
        Me.GridofStad.StandardTab = True
        Me.GridofStad.TabIndex = 51
        '
        'GridofSlit
        '
        Me.GridofSlit.AEC_Cell_Col_Flg = True
        Me.GridofSlit.AEC_Cell_EditFlg = True
        Me.GridofSlit.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofSlit.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofSlit.AEC_Cell_TxtEditFlg = True
        Me.GridofSlit.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofSlit.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofSlit.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofSlit.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofSlit.AEC_EnterFlg = False
        Me.GridofSlit.AEC_GridName = ""
        Me.GridofSlit.AEC_Gyo_CFlg = False
        Me.GridofSlit.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofSlit.AEC_HelpMsgCtl = Nothing
        Me.GridofSlit.AEC_HelpMsgFlag = False
        Me.GridofSlit.Aec_Img_Click_Flg = True
        Me.GridofSlit.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofSlit.AEC_KeyCmdDelFlg = False
        Me.GridofSlit.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofSlit.AEC_LineMenuFlag = False
        Me.GridofSlit.AEC_LineNoFlag = False
        Me.GridofSlit.AEC_RowCount = CType(0, Short)
        Me.GridofSlit.AEC_SelectCellColor_Flg = False
        Me.GridofSlit.AllowUserToAddRows = False
        Me.GridofSlit.AllowUserToDeleteRows = False
        Me.GridofSlit.AllowUserToResizeColumns = False
        Me.GridofSlit.AllowUserToResizeRows = False
        Me.GridofSlit.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSlit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofSlit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofSlit.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofSlit.Location = New System.Drawing.Point(4, 4)
        Me.GridofSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofSlit.Name = "GridofSlit"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSlit.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofSlit.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofSlit.RowTemplate.Height = 18
        Me.GridofSlit.ShowCellToolTips = False
        Me.GridofSlit.Size = New System.Drawing.Size(274, 85)
        Me.GridofSlit.StandardTab = True
        Me.GridofSlit.TabIndex = 52
        '
        'Pnl_Hky_Stad
        '
        Me.Pnl_Hky_Stad.Controls.Add(Me.GridofStad)
        Me.Pnl_Hky_Stad.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_Hky_Stad.Location = New System.Drawing.Point(31, 328)
        Me.Pnl_Hky_Stad.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hky_Stad.Name = "Pnl_Hky_Stad"
        Me.Pnl_Hky_Stad.Size = New System.Drawing.Size(282, 74)
        Me.Pnl_Hky_Stad.TabIndex = 56
        '
        'Pnl_Hky_Slit
        '
        Me.Pnl_Hky_Slit.Controls.Add(Me.GridofSlit)
        Me.Pnl_Hky_Slit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_Hky_Slit.Location = New System.Drawing.Point(31, 418)
        Me.Pnl_Hky_Slit.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hky_Slit.Name = "Pnl_Hky_Slit"
        Me.Pnl_Hky_Slit.Size = New System.Drawing.Size(282, 93)
        Me.Pnl_Hky_Slit.TabIndex = 57
        '
        'frmTabHkyKui
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 563)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pnl_Hky_Slit)
        Me.Controls.Add(Me.Pnl_Hky_Stad)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Pnl_gm000)
        Me.Controls.Add(Me.Pnl_gm003)
        Me.Controls.Add(Me.Pnl_gm001)
        Me.Controls.Add(Me.Pnl_gm004)
        Me.Controls.Add(Me.Pnl_gm002)
        Me.Controls.Add(Me.Pnl_gm005)
        Me.Controls.Add(Me.Pic_Hky_Kui)
        Me.Controls.Add(Me.Gpb_gm07)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabHkyKui"
        Me.Text = "杭補強補修諸元"
        Me.Gpb_gm07.ResumeLayout(False)
        Me.Gpb_gm07.PerformLayout()
        CType(Me.Pic_Hky_Kui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm000.ResumeLayout(False)
        Me.Pnl_gm000.PerformLayout()
        Me.Pnl_gm003.ResumeLayout(False)
        Me.Pnl_gm003.PerformLayout()
        Me.Pnl_gm001.ResumeLayout(False)
        Me.Pnl_gm001.PerformLayout()
        Me.Pnl_gm004.ResumeLayout(False)
        Me.Pnl_gm004.PerformLayout()
        Me.Pnl_gm002.ResumeLayout(False)
        Me.Pnl_gm002.PerformLayout()
        Me.Pnl_gm005.ResumeLayout(False)
        Me.Pnl_gm005.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.GridofStad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofSlit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Hky_Stad.ResumeLayout(False)
        Me.Pnl_Hky_Slit.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Gpb_gm07 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm000 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_Hky_Kui As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl_gm000 As System.Windows.Forms.Panel
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm003 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm003 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm000 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm001 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm002 As As_CustomControl.As_TextBox
    Friend WithEvents Pnl_gm001 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0500 As System.Windows.Forms.CheckBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm004 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0500 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm0509 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm008 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm007 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm004 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm005 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm006 As As_CustomControl.As_TextBox
    Friend WithEvents Pnl_gm002 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm005 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0501 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm011 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm009 As As_CustomControl.As_TextBox
    Friend WithEvents Txt_gm010 As As_CustomControl.As_TextBox
    Friend WithEvents GridofStad As AEC_GRID
    Friend WithEvents GridofSlit As AEC_GRID
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Opt_gm002 As System.Windows.Forms.RadioButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Pnl_Hky_Stad As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Hky_Slit As System.Windows.Forms.Panel
End Class
