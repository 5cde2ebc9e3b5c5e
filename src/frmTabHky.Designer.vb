<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabHky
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C009 = New System.Windows.Forms.TabControl()
        Me.Tab_P090 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel411 = New System.Windows.Forms.Panel()
        Me.Label667 = New System.Windows.Forms.Label()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.Panel413 = New System.Windows.Forms.Panel()
        Me.Label672 = New System.Windows.Forms.Label()
        Me.Panel414 = New System.Windows.Forms.Panel()
        Me.Label673 = New System.Windows.Forms.Label()
        Me.Label674 = New System.Windows.Forms.Label()
        Me.Panel415 = New System.Windows.Forms.Panel()
        Me.Label675 = New System.Windows.Forms.Label()
        Me.Label676 = New System.Windows.Forms.Label()
        Me.Panel416 = New System.Windows.Forms.Panel()
        Me.Label677 = New System.Windows.Forms.Label()
        Me.Panel420 = New System.Windows.Forms.Panel()
        Me.Label682 = New System.Windows.Forms.Label()
        Me.Label683 = New System.Windows.Forms.Label()
        Me.Label684 = New System.Windows.Forms.Label()
        Me.Panel421 = New System.Windows.Forms.Panel()
        Me.Label685 = New System.Windows.Forms.Label()
        Me.Label686 = New System.Windows.Forms.Label()
        Me.Label687 = New System.Windows.Forms.Label()
        Me.Btn_Kui2 = New System.Windows.Forms.Button()
        Me.Btn_Kui1 = New System.Windows.Forms.Button()
        Me.Btn_Kui0 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm1105 = New System.Windows.Forms.GroupBox()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Lbl_gm03 = New System.Windows.Forms.Label()
        Me.Txt_Con_StadPow = New As_CustomControl.As_TextBox()
        Me.Gpb_gm1104 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm1106 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm000 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm1107 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm003 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm002 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help110 = New System.Windows.Forms.Button()
        Me.GridofHkyChk = New VELNONIA.GARDENIA_GRID()
        Me.Tab_P091 = New System.Windows.Forms.TabPage()
        Me.Bt_Help111 = New System.Windows.Forms.Button()
        Me.Gpb_gm1101 = New System.Windows.Forms.GroupBox()
        Me.Pnl_Hky_Fsk2 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.GridofFsk02 = New VELNONIA.GARDENIA_GRID()
        Me.Pnl_Hky_Fsk1 = New System.Windows.Forms.Panel()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.GridofFsk01 = New VELNONIA.GARDENIA_GRID()
        Me.Pnl_gm1120 = New System.Windows.Forms.Panel()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.GridofFsk00 = New VELNONIA.GARDENIA_GRID()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C009.SuspendLayout()
        Me.Tab_P090.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel411.SuspendLayout()
        Me.Panel413.SuspendLayout()
        Me.Panel414.SuspendLayout()
        Me.Panel415.SuspendLayout()
        Me.Panel416.SuspendLayout()
        Me.Panel420.SuspendLayout()
        Me.Panel421.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm1105.SuspendLayout()
        Me.Gpb_gm1104.SuspendLayout()
        Me.Gpb_gm1106.SuspendLayout()
        Me.Gpb_gm1107.SuspendLayout()
        CType(Me.GridofHkyChk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P091.SuspendLayout()
        Me.Gpb_gm1101.SuspendLayout()
        Me.Pnl_Hky_Fsk2.SuspendLayout()
        CType(Me.GridofFsk02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Hky_Fsk1.SuspendLayout()
        CType(Me.GridofFsk01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm1120.SuspendLayout()
        CType(Me.GridofFsk00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C009
        '
        Me.Tab_C009.Controls.Add(Me.Tab_P090)
        Me.Tab_C009.Controls.Add(Me.Tab_P091)
        Me.Tab_C009.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C009.Location = New System.Drawing.Point(32, 13)
        Me.Tab_C009.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C009.Name = "Tab_C009"
        Me.Tab_C009.SelectedIndex = 0
        Me.Tab_C009.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C009.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C009.TabIndex = 22
        '
        'Tab_P090
        '
        Me.Tab_P090.Controls.Add(Me.Panel5)
        Me.Tab_P090.Controls.Add(Me.Btn_Kui2)
        Me.Tab_P090.Controls.Add(Me.Btn_Kui1)
        Me.Tab_P090.Controls.Add(Me.Btn_Kui0)
        Me.Tab_P090.Controls.Add(Me.GroupBox1)
        Me.Tab_P090.Controls.Add(Me.Bt_Help110)
        Me.Tab_P090.Controls.Add(Me.GridofHkyChk)
        Me.Tab_P090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P090.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P090.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P090.Name = "Tab_P090"
        Me.Tab_P090.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P090.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P090.TabIndex = 1
        Me.Tab_P090.Text = "杭補強・補修"
        Me.Tab_P090.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel29)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Panel14)
        Me.Panel5.Controls.Add(Me.Panel13)
        Me.Panel5.Controls.Add(Me.Panel12)
        Me.Panel5.Controls.Add(Me.Panel10)
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.Panel11)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel20)
        Me.Panel5.Controls.Add(Me.Panel28)
        Me.Panel5.Controls.Add(Me.Panel411)
        Me.Panel5.Controls.Add(Me.Panel413)
        Me.Panel5.Controls.Add(Me.Panel414)
        Me.Panel5.Controls.Add(Me.Panel415)
        Me.Panel5.Controls.Add(Me.Panel416)
        Me.Panel5.Controls.Add(Me.Panel420)
        Me.Panel5.Controls.Add(Me.Panel421)
        Me.Panel5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel5.Location = New System.Drawing.Point(32, 33)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(223, 351)
        Me.Panel5.TabIndex = 152
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label11)
        Me.Panel29.Location = New System.Drawing.Point(4, 24)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(219, 24)
        Me.Panel29.TabIndex = 148
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 3)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "設定"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label169)
        Me.Panel8.Controls.Add(Me.Label170)
        Me.Panel8.Location = New System.Drawing.Point(4, 187)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(219, 21)
        Me.Panel8.TabIndex = 141
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(165, 2)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(39, 15)
        Me.Label169.TabIndex = 4
        Me.Label169.Text = "(mm)"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(19, 1)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(70, 15)
        Me.Label170.TabIndex = 3
        Me.Label170.Text = "有効かぶり"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Controls.Add(Me.Label12)
        Me.Panel14.Location = New System.Drawing.Point(4, 267)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(219, 21)
        Me.Panel14.TabIndex = 147
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(165, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 1)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "鋼板厚"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label190)
        Me.Panel13.Controls.Add(Me.Label175)
        Me.Panel13.Location = New System.Drawing.Point(4, 327)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(219, 21)
        Me.Panel13.TabIndex = 146
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(180, 2)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(25, 15)
        Me.Label190.TabIndex = 6
        Me.Label190.Text = "(%)"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(19, 1)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(82, 15)
        Me.Label175.TabIndex = 3
        Me.Label175.Text = "溶接低減率"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label189)
        Me.Panel12.Controls.Add(Me.Label177)
        Me.Panel12.Location = New System.Drawing.Point(4, 307)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(219, 21)
        Me.Panel12.TabIndex = 145
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(165, 2)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(39, 15)
        Me.Label189.TabIndex = 5
        Me.Label189.Text = "(mm)"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(19, 1)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(75, 15)
        Me.Label177.TabIndex = 3
        Me.Label177.Text = "溶接のど厚"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label173)
        Me.Panel10.Controls.Add(Me.Label174)
        Me.Panel10.Location = New System.Drawing.Point(4, 227)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(219, 21)
        Me.Panel10.TabIndex = 143
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(165, 2)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(39, 15)
        Me.Label173.TabIndex = 4
        Me.Label173.Text = "(mm)"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(19, 1)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(83, 15)
        Me.Label174.TabIndex = 3
        Me.Label174.Text = "スタッド　高さ"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label171)
        Me.Panel9.Controls.Add(Me.Label172)
        Me.Panel9.Location = New System.Drawing.Point(4, 207)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(219, 21)
        Me.Panel9.TabIndex = 142
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(165, 2)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(39, 15)
        Me.Label171.TabIndex = 4
        Me.Label171.Text = "(mm)"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(19, 1)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(88, 15)
        Me.Label172.TabIndex = 3
        Me.Label172.Text = "スタッド　軸径"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label176)
        Me.Panel11.Location = New System.Drawing.Point(4, 287)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(219, 21)
        Me.Panel11.TabIndex = 144
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(19, 1)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(67, 15)
        Me.Label176.TabIndex = 3
        Me.Label176.Text = "鋼材種類"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label166)
        Me.Panel7.Controls.Add(Me.Label168)
        Me.Panel7.Location = New System.Drawing.Point(4, 167)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(219, 21)
        Me.Panel7.TabIndex = 140
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(165, 4)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(32, 15)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "(本)"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(19, 1)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(67, 15)
        Me.Label168.TabIndex = 3
        Me.Label168.Text = "鉄筋本数"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label10)
        Me.Panel20.Location = New System.Drawing.Point(112, 423)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(219, 20)
        Me.Panel20.TabIndex = 139
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 1)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 15)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "鉄筋径"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label36)
        Me.Panel28.Location = New System.Drawing.Point(4, 1)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(219, 24)
        Me.Panel28.TabIndex = 127
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(22, 4)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(37, 15)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "杭列"
        '
        'Panel411
        '
        Me.Panel411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel411.Controls.Add(Me.Label667)
        Me.Panel411.Controls.Add(Me.Label668)
        Me.Panel411.Location = New System.Drawing.Point(4, 67)
        Me.Panel411.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel411.Name = "Panel411"
        Me.Panel411.Size = New System.Drawing.Size(219, 21)
        Me.Panel411.TabIndex = 128
        '
        'Label667
        '
        Me.Label667.AutoSize = True
        Me.Label667.Location = New System.Drawing.Point(176, 2)
        Me.Label667.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(28, 15)
        Me.Label667.TabIndex = 4
        Me.Label667.Text = "(m)"
        '
        'Label668
        '
        Me.Label668.AutoSize = True
        Me.Label668.Location = New System.Drawing.Point(19, 1)
        Me.Label668.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(145, 15)
        Me.Label668.TabIndex = 3
        Me.Label668.Text = "補強・補修位置　上限"
        '
        'Panel413
        '
        Me.Panel413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel413.Controls.Add(Me.Label672)
        Me.Panel413.Location = New System.Drawing.Point(4, 247)
        Me.Panel413.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel413.Name = "Panel413"
        Me.Panel413.Size = New System.Drawing.Size(219, 21)
        Me.Panel413.TabIndex = 130
        '
        'Label672
        '
        Me.Label672.AutoSize = True
        Me.Label672.Location = New System.Drawing.Point(19, 1)
        Me.Label672.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(52, 15)
        Me.Label672.TabIndex = 3
        Me.Label672.Text = "鉄筋径"
        '
        'Panel414
        '
        Me.Panel414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel414.Controls.Add(Me.Label673)
        Me.Panel414.Controls.Add(Me.Label674)
        Me.Panel414.Location = New System.Drawing.Point(4, 147)
        Me.Panel414.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel414.Name = "Panel414"
        Me.Panel414.Size = New System.Drawing.Size(219, 21)
        Me.Panel414.TabIndex = 138
        '
        'Label673
        '
        Me.Label673.AutoSize = True
        Me.Label673.Location = New System.Drawing.Point(165, 2)
        Me.Label673.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(39, 15)
        Me.Label673.TabIndex = 4
        Me.Label673.Text = "(mm)"
        '
        'Label674
        '
        Me.Label674.AutoSize = True
        Me.Label674.Location = New System.Drawing.Point(19, 1)
        Me.Label674.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(85, 15)
        Me.Label674.TabIndex = 3
        Me.Label674.Text = "コンクリート厚"
        '
        'Panel415
        '
        Me.Panel415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel415.Controls.Add(Me.Label675)
        Me.Panel415.Controls.Add(Me.Label676)
        Me.Panel415.Location = New System.Drawing.Point(4, 87)
        Me.Panel415.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel415.Name = "Panel415"
        Me.Panel415.Size = New System.Drawing.Size(219, 21)
        Me.Panel415.TabIndex = 131
        '
        'Label675
        '
        Me.Label675.AutoSize = True
        Me.Label675.Location = New System.Drawing.Point(176, 2)
        Me.Label675.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(28, 15)
        Me.Label675.TabIndex = 4
        Me.Label675.Text = "(m)"
        '
        'Label676
        '
        Me.Label676.AutoSize = True
        Me.Label676.Location = New System.Drawing.Point(19, 1)
        Me.Label676.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(145, 15)
        Me.Label676.TabIndex = 3
        Me.Label676.Text = "補強・補修位置　下限"
        '
        'Panel416
        '
        Me.Panel416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel416.Controls.Add(Me.Label677)
        Me.Panel416.Location = New System.Drawing.Point(4, 47)
        Me.Panel416.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel416.Name = "Panel416"
        Me.Panel416.Size = New System.Drawing.Size(219, 21)
        Me.Panel416.TabIndex = 137
        '
        'Label677
        '
        Me.Label677.AutoSize = True
        Me.Label677.Location = New System.Drawing.Point(19, 1)
        Me.Label677.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(105, 15)
        Me.Label677.TabIndex = 3
        Me.Label677.Text = "補強・補修方法"
        '
        'Panel420
        '
        Me.Panel420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel420.Controls.Add(Me.Label682)
        Me.Panel420.Controls.Add(Me.Label683)
        Me.Panel420.Controls.Add(Me.Label684)
        Me.Panel420.Location = New System.Drawing.Point(4, 107)
        Me.Panel420.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel420.Name = "Panel420"
        Me.Panel420.Size = New System.Drawing.Size(219, 21)
        Me.Panel420.TabIndex = 135
        '
        'Label682
        '
        Me.Label682.AutoSize = True
        Me.Label682.Location = New System.Drawing.Point(19, 1)
        Me.Label682.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(72, 15)
        Me.Label682.TabIndex = 3
        Me.Label682.Text = "ヤング係数"
        '
        'Label683
        '
        Me.Label683.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label683.Location = New System.Drawing.Point(187, -1)
        Me.Label683.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label683.Name = "Label683"
        Me.Label683.Size = New System.Drawing.Size(8, 10)
        Me.Label683.TabIndex = 4
        Me.Label683.Text = "2"
        '
        'Label684
        '
        Me.Label684.AutoSize = True
        Me.Label684.Location = New System.Drawing.Point(135, 3)
        Me.Label684.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(69, 15)
        Me.Label684.TabIndex = 4
        Me.Label684.Text = "(kN/mm )"
        '
        'Panel421
        '
        Me.Panel421.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel421.Controls.Add(Me.Label685)
        Me.Panel421.Controls.Add(Me.Label686)
        Me.Panel421.Controls.Add(Me.Label687)
        Me.Panel421.Location = New System.Drawing.Point(4, 127)
        Me.Panel421.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel421.Name = "Panel421"
        Me.Panel421.Size = New System.Drawing.Size(219, 21)
        Me.Panel421.TabIndex = 134
        '
        'Label685
        '
        Me.Label685.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label685.Location = New System.Drawing.Point(187, -1)
        Me.Label685.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label685.Name = "Label685"
        Me.Label685.Size = New System.Drawing.Size(8, 10)
        Me.Label685.TabIndex = 5
        Me.Label685.Text = "3"
        '
        'Label686
        '
        Me.Label686.AutoSize = True
        Me.Label686.Location = New System.Drawing.Point(145, 3)
        Me.Label686.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(58, 15)
        Me.Label686.TabIndex = 4
        Me.Label686.Text = "(kN/m )"
        '
        'Label687
        '
        Me.Label687.AutoSize = True
        Me.Label687.Location = New System.Drawing.Point(19, 1)
        Me.Label687.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(97, 15)
        Me.Label687.TabIndex = 3
        Me.Label687.Text = "単位体積重量"
        '
        'Btn_Kui2
        '
        Me.Btn_Kui2.Location = New System.Drawing.Point(426, 58)
        Me.Btn_Kui2.Name = "Btn_Kui2"
        Me.Btn_Kui2.Size = New System.Drawing.Size(82, 22)
        Me.Btn_Kui2.TabIndex = 151
        Me.Btn_Kui2.Text = "設定"
        Me.Btn_Kui2.UseVisualStyleBackColor = True
        '
        'Btn_Kui1
        '
        Me.Btn_Kui1.Location = New System.Drawing.Point(341, 58)
        Me.Btn_Kui1.Name = "Btn_Kui1"
        Me.Btn_Kui1.Size = New System.Drawing.Size(82, 22)
        Me.Btn_Kui1.TabIndex = 150
        Me.Btn_Kui1.Text = "設定"
        Me.Btn_Kui1.UseVisualStyleBackColor = True
        '
        'Btn_Kui0
        '
        Me.Btn_Kui0.Location = New System.Drawing.Point(256, 58)
        Me.Btn_Kui0.Name = "Btn_Kui0"
        Me.Btn_Kui0.Size = New System.Drawing.Size(82, 22)
        Me.Btn_Kui0.TabIndex = 149
        Me.Btn_Kui0.Text = "設定"
        Me.Btn_Kui0.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Gpb_gm1105)
        Me.GroupBox1.Controls.Add(Me.Gpb_gm1104)
        Me.GroupBox1.Location = New System.Drawing.Point(520, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(401, 243)
        Me.GroupBox1.TabIndex = 147
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "杭列共通条件"
        '
        'Gpb_gm1105
        '
        Me.Gpb_gm1105.Controls.Add(Me.Label312)
        Me.Gpb_gm1105.Controls.Add(Me.Lbl_gm03)
        Me.Gpb_gm1105.Controls.Add(Me.Txt_Con_StadPow)
        Me.Gpb_gm1105.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1105.Location = New System.Drawing.Point(11, 149)
        Me.Gpb_gm1105.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1105.Name = "Gpb_gm1105"
        Me.Gpb_gm1105.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1105.Size = New System.Drawing.Size(379, 75)
        Me.Gpb_gm1105.TabIndex = 46
        Me.Gpb_gm1105.TabStop = False
        Me.Gpb_gm1105.Text = "コンクリート被覆"
        '
        'Label312
        '
        Me.Label312.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label312.Location = New System.Drawing.Point(175, 30)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(8, 9)
        Me.Label312.TabIndex = 22
        Me.Label312.Text = "2"
        '
        'Lbl_gm03
        '
        Me.Lbl_gm03.AutoSize = True
        Me.Lbl_gm03.Location = New System.Drawing.Point(20, 35)
        Me.Lbl_gm03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm03.Name = "Lbl_gm03"
        Me.Lbl_gm03.Size = New System.Drawing.Size(183, 15)
        Me.Lbl_gm03.TabIndex = 28
        Me.Lbl_gm03.Text = "スタッド引張強度  (N/mm )  "
        '
        'Txt_Con_StadPow
        '
        Me.Txt_Con_StadPow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_Con_StadPow.Keta = 1
        Me.Txt_Con_StadPow.Location = New System.Drawing.Point(227, 32)
        Me.Txt_Con_StadPow.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Con_StadPow.Name = "Txt_Con_StadPow"
        Me.Txt_Con_StadPow.Size = New System.Drawing.Size(83, 22)
        Me.Txt_Con_StadPow.TabIndex = 4
        '
        'Gpb_gm1104
        '
        Me.Gpb_gm1104.Controls.Add(Me.Gpb_gm1106)
        Me.Gpb_gm1104.Controls.Add(Me.Gpb_gm1107)
        Me.Gpb_gm1104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1104.Location = New System.Drawing.Point(11, 30)
        Me.Gpb_gm1104.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1104.Name = "Gpb_gm1104"
        Me.Gpb_gm1104.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1104.Size = New System.Drawing.Size(379, 110)
        Me.Gpb_gm1104.TabIndex = 45
        Me.Gpb_gm1104.TabStop = False
        Me.Gpb_gm1104.Text = "鉄板被覆"
        '
        'Gpb_gm1106
        '
        Me.Gpb_gm1106.Controls.Add(Me.Opt_gm001)
        Me.Gpb_gm1106.Controls.Add(Me.Opt_gm000)
        Me.Gpb_gm1106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1106.Location = New System.Drawing.Point(13, 24)
        Me.Gpb_gm1106.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1106.Name = "Gpb_gm1106"
        Me.Gpb_gm1106.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1106.Size = New System.Drawing.Size(190, 71)
        Me.Gpb_gm1106.TabIndex = 26
        Me.Gpb_gm1106.TabStop = False
        Me.Gpb_gm1106.Text = "必要溶接長"
        '
        'Opt_gm001
        '
        Me.Opt_gm001.AutoSize = True
        Me.Opt_gm001.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm001.Name = "Opt_gm001"
        Me.Opt_gm001.Size = New System.Drawing.Size(166, 19)
        Me.Opt_gm001.TabIndex = 1
        Me.Opt_gm001.TabStop = True
        Me.Opt_gm001.Text = "2×スリット長+スリット幅"
        Me.Opt_gm001.UseVisualStyleBackColor = True
        '
        'Opt_gm000
        '
        Me.Opt_gm000.AutoSize = True
        Me.Opt_gm000.Location = New System.Drawing.Point(16, 19)
        Me.Opt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm000.Name = "Opt_gm000"
        Me.Opt_gm000.Size = New System.Drawing.Size(103, 19)
        Me.Opt_gm000.TabIndex = 0
        Me.Opt_gm000.TabStop = True
        Me.Opt_gm000.Text = "2×スリット長"
        Me.Opt_gm000.UseVisualStyleBackColor = True
        '
        'Gpb_gm1107
        '
        Me.Gpb_gm1107.Controls.Add(Me.Opt_gm003)
        Me.Gpb_gm1107.Controls.Add(Me.Opt_gm002)
        Me.Gpb_gm1107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm1107.Location = New System.Drawing.Point(211, 24)
        Me.Gpb_gm1107.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1107.Name = "Gpb_gm1107"
        Me.Gpb_gm1107.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1107.Size = New System.Drawing.Size(152, 71)
        Me.Gpb_gm1107.TabIndex = 28
        Me.Gpb_gm1107.TabStop = False
        Me.Gpb_gm1107.Text = "応力度の断面諸元"
        '
        'Opt_gm003
        '
        Me.Opt_gm003.AutoSize = True
        Me.Opt_gm003.Location = New System.Drawing.Point(16, 42)
        Me.Opt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm003.Name = "Opt_gm003"
        Me.Opt_gm003.Size = New System.Drawing.Size(118, 19)
        Me.Opt_gm003.TabIndex = 1
        Me.Opt_gm003.TabStop = True
        Me.Opt_gm003.Text = "補強材 + 母材"
        Me.Opt_gm003.UseVisualStyleBackColor = True
        '
        'Opt_gm002
        '
        Me.Opt_gm002.AutoSize = True
        Me.Opt_gm002.Location = New System.Drawing.Point(16, 19)
        Me.Opt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm002.Name = "Opt_gm002"
        Me.Opt_gm002.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm002.TabIndex = 0
        Me.Opt_gm002.TabStop = True
        Me.Opt_gm002.Text = "補強材"
        Me.Opt_gm002.UseVisualStyleBackColor = True
        '
        'Bt_Help110
        '
        Me.Bt_Help110.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help110.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help110.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help110.Name = "Bt_Help110"
        Me.Bt_Help110.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help110.TabIndex = 14
        Me.Bt_Help110.Text = "ヘルプ"
        Me.Bt_Help110.UseVisualStyleBackColor = True
        '
        'GridofHkyChk
        '
        Me.GridofHkyChk.GARDENIA_Cell_Col_Flg = True
        Me.GridofHkyChk.GARDENIA_Cell_EditFlg = True
        Me.GridofHkyChk.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofHkyChk.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofHkyChk.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofHkyChk.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHkyChk.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHkyChk.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHkyChk.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofHkyChk.GARDENIA_EnterFlg = False
        Me.GridofHkyChk.GARDENIA_GridName = ""
        Me.GridofHkyChk.GARDENIA_Gyo_CFlg = False
        Me.GridofHkyChk.GARDENIA_Gyo_Nmax = CType(0, Short)
        Me.GridofHkyChk.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofHkyChk.GARDENIA_HelpMsgFlag = False
        Me.GridofHkyChk.Gardenia_Img_Click_Flg = True
        Me.GridofHkyChk.GARDENIA_Img_Enb_Change = 0
        Me.GridofHkyChk.GARDENIA_KeyCmdDelFlg = False
        Me.GridofHkyChk.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofHkyChk.GARDENIA_LineMenuFlag = False
        Me.GridofHkyChk.GARDENIA_LineNoFlag = False
        Me.GridofHkyChk.GARDENIA_RowCount = 0
        Me.GridofHkyChk.GARDENIA_SelectCellColor_Flg = False
        Me.GridofHkyChk.AllowUserToAddRows = False
        Me.GridofHkyChk.AllowUserToDeleteRows = False
        Me.GridofHkyChk.AllowUserToResizeColumns = False
        Me.GridofHkyChk.AllowUserToResizeRows = False
        Me.GridofHkyChk.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyChk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofHkyChk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHkyChk.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofHkyChk.Location = New System.Drawing.Point(36, 34)
        Me.GridofHkyChk.Name = "GridofHkyChk"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyChk.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofHkyChk.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHkyChk.RowTemplate.Height = 18
        Me.GridofHkyChk.ShowCellToolTips = False
        Me.GridofHkyChk.Size = New System.Drawing.Size(478, 347)
        Me.GridofHkyChk.TabIndex = 23
        '
        'Tab_P091
        '
        Me.Tab_P091.Controls.Add(Me.Bt_Help111)
        Me.Tab_P091.Controls.Add(Me.Gpb_gm1101)
        Me.Tab_P091.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P091.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P091.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P091.Name = "Tab_P091"
        Me.Tab_P091.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P091.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P091.TabIndex = 0
        Me.Tab_P091.Text = "腐食量"
        Me.Tab_P091.UseVisualStyleBackColor = True
        '
        'Bt_Help111
        '
        Me.Bt_Help111.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help111.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help111.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help111.Name = "Bt_Help111"
        Me.Bt_Help111.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help111.TabIndex = 14
        Me.Bt_Help111.Text = "ヘルプ"
        Me.Bt_Help111.UseVisualStyleBackColor = True
        '
        'Gpb_gm1101
        '
        Me.Gpb_gm1101.Controls.Add(Me.Pnl_Hky_Fsk2)
        Me.Gpb_gm1101.Controls.Add(Me.Pnl_Hky_Fsk1)
        Me.Gpb_gm1101.Controls.Add(Me.Pnl_gm1120)
        Me.Gpb_gm1101.Location = New System.Drawing.Point(20, 92)
        Me.Gpb_gm1101.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1101.Name = "Gpb_gm1101"
        Me.Gpb_gm1101.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm1101.Size = New System.Drawing.Size(900, 214)
        Me.Gpb_gm1101.TabIndex = 0
        Me.Gpb_gm1101.TabStop = False
        Me.Gpb_gm1101.Text = "現状"
        '
        'Pnl_Hky_Fsk2
        '
        Me.Pnl_Hky_Fsk2.Controls.Add(Me.Label146)
        Me.Pnl_Hky_Fsk2.Controls.Add(Me.GridofFsk02)
        Me.Pnl_Hky_Fsk2.Location = New System.Drawing.Point(599, 16)
        Me.Pnl_Hky_Fsk2.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hky_Fsk2.Name = "Pnl_Hky_Fsk2"
        Me.Pnl_Hky_Fsk2.Size = New System.Drawing.Size(291, 192)
        Me.Pnl_Hky_Fsk2.TabIndex = 2
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label146.Location = New System.Drawing.Point(5, 5)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(50, 15)
        Me.Label146.TabIndex = 10
        Me.Label146.Text = "3 列目"
        '
        'GridofFsk02
        '
        Me.GridofFsk02.GARDENIA_Cell_Col_Flg = True
        Me.GridofFsk02.GARDENIA_Cell_EditFlg = True
        Me.GridofFsk02.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofFsk02.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofFsk02.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofFsk02.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk02.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk02.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk02.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofFsk02.GARDENIA_EnterFlg = False
        Me.GridofFsk02.GARDENIA_GridName = ""
        Me.GridofFsk02.GARDENIA_Gyo_CFlg = False
        Me.GridofFsk02.GARDENIA_Gyo_Nmax = CType(0, Short)
        Me.GridofFsk02.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofFsk02.GARDENIA_HelpMsgFlag = False
        Me.GridofFsk02.Gardenia_Img_Click_Flg = True
        Me.GridofFsk02.GARDENIA_Img_Enb_Change = 0
        Me.GridofFsk02.GARDENIA_KeyCmdDelFlg = False
        Me.GridofFsk02.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofFsk02.GARDENIA_LineMenuFlag = False
        Me.GridofFsk02.GARDENIA_LineNoFlag = False
        Me.GridofFsk02.GARDENIA_RowCount = 0
        Me.GridofFsk02.GARDENIA_SelectCellColor_Flg = False
        Me.GridofFsk02.AllowUserToAddRows = False
        Me.GridofFsk02.AllowUserToDeleteRows = False
        Me.GridofFsk02.AllowUserToResizeColumns = False
        Me.GridofFsk02.AllowUserToResizeRows = False
        Me.GridofFsk02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofFsk02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk02.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofFsk02.Location = New System.Drawing.Point(4, 22)
        Me.GridofFsk02.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk02.Name = "GridofFsk02"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk02.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofFsk02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk02.RowTemplate.Height = 18
        Me.GridofFsk02.ShowCellToolTips = False
        Me.GridofFsk02.Size = New System.Drawing.Size(283, 164)
        Me.GridofFsk02.StandardTab = True
        Me.GridofFsk02.TabIndex = 9
        '
        'Pnl_Hky_Fsk1
        '
        Me.Pnl_Hky_Fsk1.Controls.Add(Me.Label145)
        Me.Pnl_Hky_Fsk1.Controls.Add(Me.GridofFsk01)
        Me.Pnl_Hky_Fsk1.Location = New System.Drawing.Point(303, 16)
        Me.Pnl_Hky_Fsk1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hky_Fsk1.Name = "Pnl_Hky_Fsk1"
        Me.Pnl_Hky_Fsk1.Size = New System.Drawing.Size(291, 192)
        Me.Pnl_Hky_Fsk1.TabIndex = 1
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label145.Location = New System.Drawing.Point(5, 5)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(50, 15)
        Me.Label145.TabIndex = 10
        Me.Label145.Text = "2 列目"
        '
        'GridofFsk01
        '
        Me.GridofFsk01.GARDENIA_Cell_Col_Flg = True
        Me.GridofFsk01.GARDENIA_Cell_EditFlg = True
        Me.GridofFsk01.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofFsk01.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofFsk01.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofFsk01.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk01.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk01.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk01.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofFsk01.GARDENIA_EnterFlg = False
        Me.GridofFsk01.GARDENIA_GridName = ""
        Me.GridofFsk01.GARDENIA_Gyo_CFlg = False
        Me.GridofFsk01.GARDENIA_Gyo_Nmax = CType(0, Short)
        Me.GridofFsk01.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofFsk01.GARDENIA_HelpMsgFlag = False
        Me.GridofFsk01.Gardenia_Img_Click_Flg = True
        Me.GridofFsk01.GARDENIA_Img_Enb_Change = 0
        Me.GridofFsk01.GARDENIA_KeyCmdDelFlg = False
        Me.GridofFsk01.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofFsk01.GARDENIA_LineMenuFlag = False
        Me.GridofFsk01.GARDENIA_LineNoFlag = False
        Me.GridofFsk01.GARDENIA_RowCount = 0
        Me.GridofFsk01.GARDENIA_SelectCellColor_Flg = False
        Me.GridofFsk01.AllowUserToAddRows = False
        Me.GridofFsk01.AllowUserToDeleteRows = False
        Me.GridofFsk01.AllowUserToResizeColumns = False
        Me.GridofFsk01.AllowUserToResizeRows = False
        Me.GridofFsk01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofFsk01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk01.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofFsk01.Location = New System.Drawing.Point(4, 22)
        Me.GridofFsk01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk01.Name = "GridofFsk01"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk01.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofFsk01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk01.RowTemplate.Height = 18
        Me.GridofFsk01.ShowCellToolTips = False
        Me.GridofFsk01.Size = New System.Drawing.Size(283, 164)
        Me.GridofFsk01.StandardTab = True
        Me.GridofFsk01.TabIndex = 9
        '
        'Pnl_gm1120
        '
        Me.Pnl_gm1120.Controls.Add(Me.Label144)
        Me.Pnl_gm1120.Controls.Add(Me.GridofFsk00)
        Me.Pnl_gm1120.Location = New System.Drawing.Point(7, 16)
        Me.Pnl_gm1120.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1120.Name = "Pnl_gm1120"
        Me.Pnl_gm1120.Size = New System.Drawing.Size(291, 192)
        Me.Pnl_gm1120.TabIndex = 0
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label144.Location = New System.Drawing.Point(5, 5)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(50, 15)
        Me.Label144.TabIndex = 10
        Me.Label144.Text = "1 列目"
        '
        'GridofFsk00
        '
        Me.GridofFsk00.GARDENIA_Cell_Col_Flg = True
        Me.GridofFsk00.GARDENIA_Cell_EditFlg = True
        Me.GridofFsk00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofFsk00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofFsk00.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofFsk00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofFsk00.GARDENIA_EnterFlg = False
        Me.GridofFsk00.GARDENIA_GridName = ""
        Me.GridofFsk00.GARDENIA_Gyo_CFlg = False
        Me.GridofFsk00.GARDENIA_Gyo_Nmax = CType(0, Short)
        Me.GridofFsk00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofFsk00.GARDENIA_HelpMsgFlag = False
        Me.GridofFsk00.Gardenia_Img_Click_Flg = True
        Me.GridofFsk00.GARDENIA_Img_Enb_Change = 0
        Me.GridofFsk00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofFsk00.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofFsk00.GARDENIA_LineMenuFlag = False
        Me.GridofFsk00.GARDENIA_LineNoFlag = False
        Me.GridofFsk00.GARDENIA_RowCount = 0
        Me.GridofFsk00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofFsk00.AllowUserToAddRows = False
        Me.GridofFsk00.AllowUserToDeleteRows = False
        Me.GridofFsk00.AllowUserToResizeColumns = False
        Me.GridofFsk00.AllowUserToResizeRows = False
        Me.GridofFsk00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofFsk00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk00.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofFsk00.Location = New System.Drawing.Point(4, 22)
        Me.GridofFsk00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk00.Name = "GridofFsk00"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk00.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofFsk00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk00.RowTemplate.Height = 18
        Me.GridofFsk00.ShowCellToolTips = False
        Me.GridofFsk00.Size = New System.Drawing.Size(283, 164)
        Me.GridofFsk00.StandardTab = True
        Me.GridofFsk00.TabIndex = 9
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 584)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(985, 22)
        Me.StatusStrip1.TabIndex = 23
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTabHky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 606)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C009)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabHky"
        Me.Text = "補強補修"
        Me.Tab_C009.ResumeLayout(False)
        Me.Tab_P090.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel411.ResumeLayout(False)
        Me.Panel411.PerformLayout()
        Me.Panel413.ResumeLayout(False)
        Me.Panel413.PerformLayout()
        Me.Panel414.ResumeLayout(False)
        Me.Panel414.PerformLayout()
        Me.Panel415.ResumeLayout(False)
        Me.Panel415.PerformLayout()
        Me.Panel416.ResumeLayout(False)
        Me.Panel416.PerformLayout()
        Me.Panel420.ResumeLayout(False)
        Me.Panel420.PerformLayout()
        Me.Panel421.ResumeLayout(False)
        Me.Panel421.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Gpb_gm1105.ResumeLayout(False)
        Me.Gpb_gm1105.PerformLayout()
        Me.Gpb_gm1104.ResumeLayout(False)
        Me.Gpb_gm1106.ResumeLayout(False)
        Me.Gpb_gm1106.PerformLayout()
        Me.Gpb_gm1107.ResumeLayout(False)
        Me.Gpb_gm1107.PerformLayout()
        CType(Me.GridofHkyChk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P091.ResumeLayout(False)
        Me.Gpb_gm1101.ResumeLayout(False)
        Me.Pnl_Hky_Fsk2.ResumeLayout(False)
        Me.Pnl_Hky_Fsk2.PerformLayout()
        CType(Me.GridofFsk02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Hky_Fsk1.ResumeLayout(False)
        Me.Pnl_Hky_Fsk1.PerformLayout()
        CType(Me.GridofFsk01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm1120.ResumeLayout(False)
        Me.Pnl_gm1120.PerformLayout()
        CType(Me.GridofFsk00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C009 As TabControl
    Friend WithEvents Tab_P090 As TabPage
    Friend WithEvents Bt_Help110 As Button
    Friend WithEvents Tab_P091 As TabPage
    Friend WithEvents Bt_Help111 As Button
    Friend WithEvents Gpb_gm1101 As GroupBox
    Friend WithEvents Pnl_Hky_Fsk2 As Panel
    Friend WithEvents Label146 As Label
    Friend WithEvents GridofFsk02 As GARDENIA_GRID
    Friend WithEvents Pnl_Hky_Fsk1 As Panel
    Friend WithEvents Label145 As Label
    Friend WithEvents GridofFsk01 As GARDENIA_GRID
    Friend WithEvents Pnl_gm1120 As Panel
    Friend WithEvents Label144 As Label
    Friend WithEvents GridofFsk00 As GARDENIA_GRID
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Gpb_gm1105 As GroupBox
    Friend WithEvents Txt_Con_StadPow As As_CustomControl.As_TextBox
    Friend WithEvents Gpb_gm1104 As GroupBox
    Friend WithEvents Gpb_gm1106 As GroupBox
    Friend WithEvents Opt_gm001 As RadioButton
    Friend WithEvents Opt_gm000 As RadioButton
    Friend WithEvents Gpb_gm1107 As GroupBox
    Friend WithEvents Opt_gm003 As RadioButton
    Friend WithEvents Opt_gm002 As RadioButton
    Friend WithEvents GridofHkyChk As GARDENIA_GRID
    Friend WithEvents Label312 As Label
    Friend WithEvents Lbl_gm03 As Label
    Friend WithEvents Btn_Kui2 As Button
    Friend WithEvents Btn_Kui1 As Button
    Friend WithEvents Btn_Kui0 As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tssl1 As ToolStripStatusLabel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label169 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Label190 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Label189 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label173 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label171 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label176 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label166 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Panel411 As Panel
    Friend WithEvents Label667 As Label
    Friend WithEvents Label668 As Label
    Friend WithEvents Panel413 As Panel
    Friend WithEvents Label672 As Label
    Friend WithEvents Panel414 As Panel
    Friend WithEvents Label673 As Label
    Friend WithEvents Label674 As Label
    Friend WithEvents Panel415 As Panel
    Friend WithEvents Label675 As Label
    Friend WithEvents Label676 As Label
    Friend WithEvents Panel416 As Panel
    Friend WithEvents Label677 As Label
    Friend WithEvents Panel420 As Panel
    Friend WithEvents Label682 As Label
    Friend WithEvents Label683 As Label
    Friend WithEvents Label684 As Label
    Friend WithEvents Panel421 As Panel
    Friend WithEvents Label685 As Label
    Friend WithEvents Label686 As Label
    Friend WithEvents Label687 As Label
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label36 As Label
End Class
