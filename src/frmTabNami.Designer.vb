<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabNami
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
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_P010 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0106 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0111 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0110 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help010 = New System.Windows.Forms.Button()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0100 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0113 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0112 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0111 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0110 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GridofWave0 = New VELNONIA.GARDENIA_GRID()
        Me.GridofWave1 = New VELNONIA.GARDENIA_GRID()
        Me.GridofWave2 = New VELNONIA.GARDENIA_GRID()
        Me.Gpb_gm0104 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0107 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0106 = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0100 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0101 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0104 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0103 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0105 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0100 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0105 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0109 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0108 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0101 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0100 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0102 = New System.Windows.Forms.RadioButton()
        Me.Tab_P011 = New System.Windows.Forms.TabPage()
        Me.Bt_Help011 = New System.Windows.Forms.Button()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Pnl_gm0102 = New System.Windows.Forms.Panel()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Cmb_gm0101 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0105 = New System.Windows.Forms.Button()
        Me.Btn_gm0106 = New System.Windows.Forms.Button()
        Me.Pnl_gm0101 = New System.Windows.Forms.Panel()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Cmb_gm0100 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0100 = New System.Windows.Forms.Button()
        Me.Btn_gm0103 = New System.Windows.Forms.Button()
        Me.Btn_gm0101 = New System.Windows.Forms.Button()
        Me.Btn_gm0102 = New System.Windows.Forms.Button()
        Me.Gpb_gm0103 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0100 = New System.Windows.Forms.Label()
        Me.GridofWPow = New VELNONIA.GARDENIA_GRID()
        Me.Pic_gm0101 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P010.SuspendLayout()
        Me.Gpb_gm0106.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Pnl_gm0100.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.GridofWave0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofWave1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofWave2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0104.SuspendLayout()
        CType(Me.Pic_gm0100, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0101.SuspendLayout()
        Me.Gpb_gm0100.SuspendLayout()
        Me.Gpb_gm0105.SuspendLayout()
        Me.Tab_P011.SuspendLayout()
        Me.Pnl_gm0102.SuspendLayout()
        Me.Pnl_gm0101.SuspendLayout()
        Me.Gpb_gm0103.SuspendLayout()
        CType(Me.GridofWPow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P010)
        Me.Tab_C001.Controls.Add(Me.Tab_P011)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(60, 41)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 12
        '
        'Tab_P010
        '
        Me.Tab_P010.Controls.Add(Me.Gpb_gm0106)
        Me.Tab_P010.Controls.Add(Me.Bt_Help010)
        Me.Tab_P010.Controls.Add(Me.Panel37)
        Me.Tab_P010.Controls.Add(Me.Gpb_gm0104)
        Me.Tab_P010.Controls.Add(Me.Pic_gm0100)
        Me.Tab_P010.Controls.Add(Me.Gpb_gm0101)
        Me.Tab_P010.Controls.Add(Me.Gpb_gm0100)
        Me.Tab_P010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P010.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Name = "Tab_P010"
        Me.Tab_P010.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P010.TabIndex = 0
        Me.Tab_P010.Text = "波条件"
        Me.Tab_P010.UseVisualStyleBackColor = True
        '
        'Gpb_gm0106
        '
        Me.Gpb_gm0106.Controls.Add(Me.Opt_gm0111)
        Me.Gpb_gm0106.Controls.Add(Me.Opt_gm0110)
        Me.Gpb_gm0106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0106.Location = New System.Drawing.Point(25, 239)
        Me.Gpb_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0106.Name = "Gpb_gm0106"
        Me.Gpb_gm0106.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0106.Size = New System.Drawing.Size(204, 73)
        Me.Gpb_gm0106.TabIndex = 21
        Me.Gpb_gm0106.TabStop = False
        Me.Gpb_gm0106.Text = "動水圧の水深の地盤高"
        '
        'Opt_gm0111
        '
        Me.Opt_gm0111.AutoSize = True
        Me.Opt_gm0111.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0111.Name = "Opt_gm0111"
        Me.Opt_gm0111.Size = New System.Drawing.Size(155, 19)
        Me.Opt_gm0111.TabIndex = 1
        Me.Opt_gm0111.TabStop = True
        Me.Opt_gm0111.Text = "マウンド天端高を使用"
        Me.Opt_gm0111.UseVisualStyleBackColor = True
        '
        'Opt_gm0110
        '
        Me.Opt_gm0110.AutoSize = True
        Me.Opt_gm0110.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0110.Name = "Opt_gm0110"
        Me.Opt_gm0110.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0110.TabIndex = 0
        Me.Opt_gm0110.TabStop = True
        Me.Opt_gm0110.Text = "地盤高を使用"
        Me.Opt_gm0110.UseVisualStyleBackColor = True
        '
        'Bt_Help010
        '
        Me.Bt_Help010.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help010.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help010.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help010.Name = "Bt_Help010"
        Me.Bt_Help010.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help010.TabIndex = 20
        Me.Bt_Help010.Text = "ヘルプ"
        Me.Bt_Help010.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Pnl_gm0100)
        Me.Panel37.Controls.Add(Me.GridofWave0)
        Me.Panel37.Controls.Add(Me.GridofWave1)
        Me.Panel37.Controls.Add(Me.GridofWave2)
        Me.Panel37.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel37.Location = New System.Drawing.Point(8, 360)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(920, 164)
        Me.Panel37.TabIndex = 4
        '
        'Pnl_gm0100
        '
        Me.Pnl_gm0100.Controls.Add(Me.Panel5)
        Me.Pnl_gm0100.Controls.Add(Me.Panel11)
        Me.Pnl_gm0100.Controls.Add(Me.Panel6)
        Me.Pnl_gm0100.Controls.Add(Me.Panel12)
        Me.Pnl_gm0100.Controls.Add(Me.Panel7)
        Me.Pnl_gm0100.Controls.Add(Me.Panel13)
        Me.Pnl_gm0100.Controls.Add(Me.Panel8)
        Me.Pnl_gm0100.Controls.Add(Me.Panel14)
        Me.Pnl_gm0100.Controls.Add(Me.Panel9)
        Me.Pnl_gm0100.Controls.Add(Me.Panel10)
        Me.Pnl_gm0100.Location = New System.Drawing.Point(4, 8)
        Me.Pnl_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0100.Name = "Pnl_gm0100"
        Me.Pnl_gm0100.Size = New System.Drawing.Size(142, 141)
        Me.Pnl_gm0100.TabIndex = 22
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(3, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(70, 56)
        Me.Panel5.TabIndex = 14
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Lbl_gm0113)
        Me.Panel11.Location = New System.Drawing.Point(72, 118)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(70, 22)
        Me.Panel11.TabIndex = 23
        '
        'Lbl_gm0113
        '
        Me.Lbl_gm0113.AutoSize = True
        Me.Lbl_gm0113.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0113.Location = New System.Drawing.Point(5, 2)
        Me.Lbl_gm0113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0113.Name = "Lbl_gm0113"
        Me.Lbl_gm0113.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0113.TabIndex = 16
        Me.Lbl_gm0113.Text = "潮位(m)"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Location = New System.Drawing.Point(72, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(70, 56)
        Me.Panel6.TabIndex = 15
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(5, 21)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 15)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "潮位(m)"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Lbl_gm0112)
        Me.Panel12.Location = New System.Drawing.Point(72, 97)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(70, 22)
        Me.Panel12.TabIndex = 22
        '
        'Lbl_gm0112
        '
        Me.Lbl_gm0112.AutoSize = True
        Me.Lbl_gm0112.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0112.Location = New System.Drawing.Point(5, 2)
        Me.Lbl_gm0112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0112.Name = "Lbl_gm0112"
        Me.Lbl_gm0112.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0112.TabIndex = 16
        Me.Lbl_gm0112.Text = "潮位(m)"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Location = New System.Drawing.Point(3, 55)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(70, 22)
        Me.Panel7.TabIndex = 16
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(11, 2)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 15)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "H.H.W.L"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Lbl_gm0111)
        Me.Panel13.Location = New System.Drawing.Point(72, 76)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(70, 22)
        Me.Panel13.TabIndex = 21
        '
        'Lbl_gm0111
        '
        Me.Lbl_gm0111.AutoSize = True
        Me.Lbl_gm0111.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0111.Location = New System.Drawing.Point(5, 2)
        Me.Lbl_gm0111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0111.Name = "Lbl_gm0111"
        Me.Lbl_gm0111.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0111.TabIndex = 16
        Me.Lbl_gm0111.Text = "潮位(m)"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Location = New System.Drawing.Point(3, 76)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(70, 22)
        Me.Panel8.TabIndex = 17
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(24, 2)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 15)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "H.W.L"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Lbl_gm0110)
        Me.Panel14.Location = New System.Drawing.Point(72, 55)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(70, 22)
        Me.Panel14.TabIndex = 20
        '
        'Lbl_gm0110
        '
        Me.Lbl_gm0110.AutoSize = True
        Me.Lbl_gm0110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0110.Location = New System.Drawing.Point(5, 2)
        Me.Lbl_gm0110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0110.Name = "Lbl_gm0110"
        Me.Lbl_gm0110.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0110.TabIndex = 16
        Me.Lbl_gm0110.Text = "潮位(m)"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label28)
        Me.Panel9.Location = New System.Drawing.Point(3, 97)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(70, 22)
        Me.Panel9.TabIndex = 18
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(26, 2)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 15)
        Me.Label28.TabIndex = 16
        Me.Label28.Text = "L.W.L"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Location = New System.Drawing.Point(3, 118)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(70, 22)
        Me.Panel10.TabIndex = 19
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(1, 2)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "任意潮位"
        '
        'GridofWave0
        '
        Me.GridofWave0.GARDENIA_Cell_Col_Flg = True
        Me.GridofWave0.GARDENIA_Cell_EditFlg = True
        Me.GridofWave0.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWave0.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWave0.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWave0.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWave0.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWave0.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWave0.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWave0.GARDENIA_EnterFlg = False
        Me.GridofWave0.GARDENIA_GridName = ""
        Me.GridofWave0.GARDENIA_Gyo_CFlg = False
        Me.GridofWave0.GARDENIA_Gyo_Nmax = 0
        Me.GridofWave0.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWave0.GARDENIA_HelpMsgFlag = False
        Me.GridofWave0.Gardenia_Img_Click_Flg = True
        Me.GridofWave0.GARDENIA_Img_Enb_Change = 0
        Me.GridofWave0.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWave0.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWave0.GARDENIA_LineMenuFlag = False
        Me.GridofWave0.GARDENIA_LineNoFlag = False
        Me.GridofWave0.GARDENIA_RowCount = 0
        Me.GridofWave0.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWave0.AllowUserToAddRows = False
        Me.GridofWave0.AllowUserToDeleteRows = False
        Me.GridofWave0.AllowUserToResizeColumns = False
        Me.GridofWave0.AllowUserToResizeRows = False
        Me.GridofWave0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofWave0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWave0.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofWave0.Location = New System.Drawing.Point(196, 8)
        Me.GridofWave0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWave0.Name = "GridofWave0"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave0.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofWave0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWave0.RowTemplate.Height = 18
        Me.GridofWave0.ShowCellToolTips = False
        Me.GridofWave0.Size = New System.Drawing.Size(373, 111)
        Me.GridofWave0.StandardTab = True
        Me.GridofWave0.TabIndex = 0
        '
        'GridofWave1
        '
        Me.GridofWave1.GARDENIA_Cell_Col_Flg = True
        Me.GridofWave1.GARDENIA_Cell_EditFlg = True
        Me.GridofWave1.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWave1.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWave1.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWave1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWave1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWave1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWave1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWave1.GARDENIA_EnterFlg = False
        Me.GridofWave1.GARDENIA_GridName = ""
        Me.GridofWave1.GARDENIA_Gyo_CFlg = False
        Me.GridofWave1.GARDENIA_Gyo_Nmax = 0
        Me.GridofWave1.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWave1.GARDENIA_HelpMsgFlag = False
        Me.GridofWave1.Gardenia_Img_Click_Flg = True
        Me.GridofWave1.GARDENIA_Img_Enb_Change = 0
        Me.GridofWave1.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWave1.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWave1.GARDENIA_LineMenuFlag = False
        Me.GridofWave1.GARDENIA_LineNoFlag = False
        Me.GridofWave1.GARDENIA_RowCount = 0
        Me.GridofWave1.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWave1.AllowUserToAddRows = False
        Me.GridofWave1.AllowUserToDeleteRows = False
        Me.GridofWave1.AllowUserToResizeColumns = False
        Me.GridofWave1.AllowUserToResizeRows = False
        Me.GridofWave1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofWave1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWave1.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofWave1.Location = New System.Drawing.Point(290, 25)
        Me.GridofWave1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWave1.Name = "GridofWave1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofWave1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWave1.RowTemplate.Height = 18
        Me.GridofWave1.ShowCellToolTips = False
        Me.GridofWave1.Size = New System.Drawing.Size(373, 111)
        Me.GridofWave1.StandardTab = True
        Me.GridofWave1.TabIndex = 1
        '
        'GridofWave2
        '
        Me.GridofWave2.GARDENIA_Cell_Col_Flg = True
        Me.GridofWave2.GARDENIA_Cell_EditFlg = True
        Me.GridofWave2.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWave2.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWave2.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWave2.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWave2.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWave2.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWave2.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWave2.GARDENIA_EnterFlg = False
        Me.GridofWave2.GARDENIA_GridName = ""
        Me.GridofWave2.GARDENIA_Gyo_CFlg = False
        Me.GridofWave2.GARDENIA_Gyo_Nmax = 0
        Me.GridofWave2.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWave2.GARDENIA_HelpMsgFlag = False
        Me.GridofWave2.Gardenia_Img_Click_Flg = True
        Me.GridofWave2.GARDENIA_Img_Enb_Change = 0
        Me.GridofWave2.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWave2.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWave2.GARDENIA_LineMenuFlag = False
        Me.GridofWave2.GARDENIA_LineNoFlag = False
        Me.GridofWave2.GARDENIA_RowCount = 0
        Me.GridofWave2.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWave2.AllowUserToAddRows = False
        Me.GridofWave2.AllowUserToDeleteRows = False
        Me.GridofWave2.AllowUserToResizeColumns = False
        Me.GridofWave2.AllowUserToResizeRows = False
        Me.GridofWave2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofWave2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWave2.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofWave2.Location = New System.Drawing.Point(429, 35)
        Me.GridofWave2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWave2.Name = "GridofWave2"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave2.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofWave2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWave2.RowTemplate.Height = 18
        Me.GridofWave2.ShowCellToolTips = False
        Me.GridofWave2.Size = New System.Drawing.Size(373, 111)
        Me.GridofWave2.StandardTab = True
        Me.GridofWave2.TabIndex = 2
        '
        'Gpb_gm0104
        '
        Me.Gpb_gm0104.Controls.Add(Me.Opt_gm0107)
        Me.Gpb_gm0104.Controls.Add(Me.Opt_gm0106)
        Me.Gpb_gm0104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0104.Location = New System.Drawing.Point(253, 240)
        Me.Gpb_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0104.Name = "Gpb_gm0104"
        Me.Gpb_gm0104.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0104.Size = New System.Drawing.Size(168, 73)
        Me.Gpb_gm0104.TabIndex = 3
        Me.Gpb_gm0104.TabStop = False
        Me.Gpb_gm0104.Text = "揚圧力の算定方法"
        '
        'Opt_gm0107
        '
        Me.Opt_gm0107.AutoSize = True
        Me.Opt_gm0107.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0107.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0107.Name = "Opt_gm0107"
        Me.Opt_gm0107.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0107.TabIndex = 1
        Me.Opt_gm0107.TabStop = True
        Me.Opt_gm0107.Text = "P = 2・γw・H"
        Me.Opt_gm0107.UseVisualStyleBackColor = True
        '
        'Opt_gm0106
        '
        Me.Opt_gm0106.AutoSize = True
        Me.Opt_gm0106.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0106.Name = "Opt_gm0106"
        Me.Opt_gm0106.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0106.TabIndex = 0
        Me.Opt_gm0106.TabStop = True
        Me.Opt_gm0106.Text = "P = 4・γw・H"
        Me.Opt_gm0106.UseVisualStyleBackColor = True
        '
        'Pic_gm0100
        '
        Me.Pic_gm0100.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0100.Location = New System.Drawing.Point(446, 35)
        Me.Pic_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0100.Name = "Pic_gm0100"
        Me.Pic_gm0100.Size = New System.Drawing.Size(338, 268)
        Me.Pic_gm0100.TabIndex = 12
        Me.Pic_gm0100.TabStop = False
        '
        'Gpb_gm0101
        '
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0104)
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0103)
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0105)
        Me.Gpb_gm0101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0101.Location = New System.Drawing.Point(24, 134)
        Me.Gpb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0101.Name = "Gpb_gm0101"
        Me.Gpb_gm0101.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0101.Size = New System.Drawing.Size(398, 99)
        Me.Gpb_gm0101.TabIndex = 1
        Me.Gpb_gm0101.TabStop = False
        Me.Gpb_gm0101.Text = "波圧作用範囲"
        '
        'Opt_gm0104
        '
        Me.Opt_gm0104.AutoSize = True
        Me.Opt_gm0104.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0104.Name = "Opt_gm0104"
        Me.Opt_gm0104.Size = New System.Drawing.Size(263, 19)
        Me.Opt_gm0104.TabIndex = 1
        Me.Opt_gm0104.TabStop = True
        Me.Opt_gm0104.Text = "マウンド天端高まで作用（水深ｄを使用）"
        Me.Opt_gm0104.UseVisualStyleBackColor = True
        '
        'Opt_gm0103
        '
        Me.Opt_gm0103.AutoSize = True
        Me.Opt_gm0103.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0103.Name = "Opt_gm0103"
        Me.Opt_gm0103.Size = New System.Drawing.Size(248, 19)
        Me.Opt_gm0103.TabIndex = 0
        Me.Opt_gm0103.TabStop = True
        Me.Opt_gm0103.Text = "マウンドを無視　仮想海底面まで作用"
        Me.Opt_gm0103.UseVisualStyleBackColor = True
        '
        'Opt_gm0105
        '
        Me.Opt_gm0105.AutoSize = True
        Me.Opt_gm0105.Location = New System.Drawing.Point(20, 66)
        Me.Opt_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0105.Name = "Opt_gm0105"
        Me.Opt_gm0105.Size = New System.Drawing.Size(263, 19)
        Me.Opt_gm0105.TabIndex = 0
        Me.Opt_gm0105.TabStop = True
        Me.Opt_gm0105.Text = "マウンド天端高まで作用（水深ｈを使用）"
        Me.Opt_gm0105.UseVisualStyleBackColor = True
        '
        'Gpb_gm0100
        '
        Me.Gpb_gm0100.Controls.Add(Me.Gpb_gm0105)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0101)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0100)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0102)
        Me.Gpb_gm0100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0100.Location = New System.Drawing.Point(24, 27)
        Me.Gpb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Name = "Gpb_gm0100"
        Me.Gpb_gm0100.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Size = New System.Drawing.Size(398, 99)
        Me.Gpb_gm0100.TabIndex = 0
        Me.Gpb_gm0100.TabStop = False
        Me.Gpb_gm0100.Text = "波圧算定式"
        '
        'Gpb_gm0105
        '
        Me.Gpb_gm0105.Controls.Add(Me.Opt_gm0109)
        Me.Gpb_gm0105.Controls.Add(Me.Opt_gm0108)
        Me.Gpb_gm0105.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0105.Location = New System.Drawing.Point(216, 17)
        Me.Gpb_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0105.Name = "Gpb_gm0105"
        Me.Gpb_gm0105.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0105.Size = New System.Drawing.Size(139, 64)
        Me.Gpb_gm0105.TabIndex = 4
        Me.Gpb_gm0105.TabStop = False
        '
        'Opt_gm0109
        '
        Me.Opt_gm0109.AutoSize = True
        Me.Opt_gm0109.Location = New System.Drawing.Point(20, 36)
        Me.Opt_gm0109.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0109.Name = "Opt_gm0109"
        Me.Opt_gm0109.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0109.TabIndex = 1
        Me.Opt_gm0109.TabStop = True
        Me.Opt_gm0109.Text = "漁港方式"
        Me.Opt_gm0109.UseVisualStyleBackColor = True
        '
        'Opt_gm0108
        '
        Me.Opt_gm0108.AutoSize = True
        Me.Opt_gm0108.Location = New System.Drawing.Point(20, 12)
        Me.Opt_gm0108.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0108.Name = "Opt_gm0108"
        Me.Opt_gm0108.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0108.TabIndex = 0
        Me.Opt_gm0108.TabStop = True
        Me.Opt_gm0108.Text = "港湾方式"
        Me.Opt_gm0108.UseVisualStyleBackColor = True
        '
        'Opt_gm0101
        '
        Me.Opt_gm0101.AutoSize = True
        Me.Opt_gm0101.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0101.Name = "Opt_gm0101"
        Me.Opt_gm0101.Size = New System.Drawing.Size(108, 19)
        Me.Opt_gm0101.TabIndex = 1
        Me.Opt_gm0101.TabStop = True
        Me.Opt_gm0101.Text = "黒田/広井式"
        Me.Opt_gm0101.UseVisualStyleBackColor = True
        '
        'Opt_gm0100
        '
        Me.Opt_gm0100.AutoSize = True
        Me.Opt_gm0100.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0100.Name = "Opt_gm0100"
        Me.Opt_gm0100.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0100.TabIndex = 0
        Me.Opt_gm0100.TabStop = True
        Me.Opt_gm0100.Text = "合田式"
        Me.Opt_gm0100.UseVisualStyleBackColor = True
        '
        'Opt_gm0102
        '
        Me.Opt_gm0102.AutoSize = True
        Me.Opt_gm0102.Location = New System.Drawing.Point(20, 66)
        Me.Opt_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0102.Name = "Opt_gm0102"
        Me.Opt_gm0102.Size = New System.Drawing.Size(67, 19)
        Me.Opt_gm0102.TabIndex = 0
        Me.Opt_gm0102.TabStop = True
        Me.Opt_gm0102.Text = "沿い波"
        Me.Opt_gm0102.UseVisualStyleBackColor = True
        '
        'Tab_P011
        '
        Me.Tab_P011.Controls.Add(Me.Bt_Help011)
        Me.Tab_P011.Controls.Add(Me.Label299)
        Me.Tab_P011.Controls.Add(Me.Label300)
        Me.Tab_P011.Controls.Add(Me.Label226)
        Me.Tab_P011.Controls.Add(Me.Label193)
        Me.Tab_P011.Controls.Add(Me.Label45)
        Me.Tab_P011.Controls.Add(Me.Label43)
        Me.Tab_P011.Controls.Add(Me.Pnl_gm0102)
        Me.Tab_P011.Controls.Add(Me.Pnl_gm0101)
        Me.Tab_P011.Controls.Add(Me.Gpb_gm0103)
        Me.Tab_P011.Controls.Add(Me.Pic_gm0101)
        Me.Tab_P011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P011.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P011.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Name = "Tab_P011"
        Me.Tab_P011.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P011.TabIndex = 1
        Me.Tab_P011.Text = "直接入力"
        Me.Tab_P011.UseVisualStyleBackColor = True
        '
        'Bt_Help011
        '
        Me.Bt_Help011.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help011.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help011.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help011.Name = "Bt_Help011"
        Me.Bt_Help011.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help011.TabIndex = 20
        Me.Bt_Help011.Text = "ヘルプ"
        Me.Bt_Help011.UseVisualStyleBackColor = True
        '
        'Label299
        '
        Me.Label299.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label299.ForeColor = System.Drawing.Color.Blue
        Me.Label299.Location = New System.Drawing.Point(59, 486)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(363, 31)
        Me.Label299.TabIndex = 27
        Me.Label299.Text = "基本的に波の山に作用する荷重は＋（プラス）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "波の谷に作用する荷重は－（マイナス）で入力して下さい"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.ForeColor = System.Drawing.Color.Blue
        Me.Label300.Location = New System.Drawing.Point(41, 486)
        Me.Label300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(23, 15)
        Me.Label300.TabIndex = 26
        Me.Label300.Text = "※"
        '
        'Label226
        '
        Me.Label226.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.Blue
        Me.Label226.Location = New System.Drawing.Point(59, 451)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(349, 31)
        Me.Label226.TabIndex = 25
        Me.Label226.Text = "作用する荷重がカーテン版のみの場合には上部工には波条件で設定した波圧が作用されます"
        '
        'Label193
        '
        Me.Label193.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Blue
        Me.Label193.Location = New System.Drawing.Point(59, 416)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(349, 31)
        Me.Label193.TabIndex = 24
        Me.Label193.Text = "作用する荷重が上部工のみの場合には設定することができません"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.Location = New System.Drawing.Point(41, 451)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 15)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "※"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(41, 415)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 15)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "※"
        '
        'Pnl_gm0102
        '
        Me.Pnl_gm0102.Controls.Add(Me.Label246)
        Me.Pnl_gm0102.Controls.Add(Me.Cmb_gm0101)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0105)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0106)
        Me.Pnl_gm0102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0102.Location = New System.Drawing.Point(293, 42)
        Me.Pnl_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0102.Name = "Pnl_gm0102"
        Me.Pnl_gm0102.Size = New System.Drawing.Size(135, 82)
        Me.Pnl_gm0102.TabIndex = 1
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(7, 9)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(52, 15)
        Me.Label246.TabIndex = 20
        Me.Label246.Text = "杭位置"
        '
        'Cmb_gm0101
        '
        Me.Cmb_gm0101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0101.FormattingEnabled = True
        Me.Cmb_gm0101.Location = New System.Drawing.Point(7, 30)
        Me.Cmb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0101.Name = "Cmb_gm0101"
        Me.Cmb_gm0101.Size = New System.Drawing.Size(119, 23)
        Me.Cmb_gm0101.TabIndex = 14
        '
        'Btn_gm0105
        '
        Me.Btn_gm0105.Location = New System.Drawing.Point(6, 55)
        Me.Btn_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0105.Name = "Btn_gm0105"
        Me.Btn_gm0105.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0105.TabIndex = 16
        Me.Btn_gm0105.Text = "<"
        Me.Btn_gm0105.UseVisualStyleBackColor = True
        '
        'Btn_gm0106
        '
        Me.Btn_gm0106.Location = New System.Drawing.Point(66, 55)
        Me.Btn_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0106.Name = "Btn_gm0106"
        Me.Btn_gm0106.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0106.TabIndex = 17
        Me.Btn_gm0106.Text = ">"
        Me.Btn_gm0106.UseVisualStyleBackColor = True
        '
        'Pnl_gm0101
        '
        Me.Pnl_gm0101.Controls.Add(Me.Label245)
        Me.Pnl_gm0101.Controls.Add(Me.Cmb_gm0100)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0100)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0103)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0101)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0102)
        Me.Pnl_gm0101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0101.Location = New System.Drawing.Point(35, 42)
        Me.Pnl_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0101.Name = "Pnl_gm0101"
        Me.Pnl_gm0101.Size = New System.Drawing.Size(250, 82)
        Me.Pnl_gm0101.TabIndex = 0
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(4, 9)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(67, 15)
        Me.Label245.TabIndex = 19
        Me.Label245.Text = "検討条件"
        '
        'Cmb_gm0100
        '
        Me.Cmb_gm0100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm0100.FormattingEnabled = True
        Me.Cmb_gm0100.Location = New System.Drawing.Point(4, 30)
        Me.Cmb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0100.Name = "Cmb_gm0100"
        Me.Cmb_gm0100.Size = New System.Drawing.Size(242, 23)
        Me.Cmb_gm0100.TabIndex = 14
        '
        'Btn_gm0100
        '
        Me.Btn_gm0100.Location = New System.Drawing.Point(3, 55)
        Me.Btn_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0100.Name = "Btn_gm0100"
        Me.Btn_gm0100.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0100.TabIndex = 15
        Me.Btn_gm0100.Text = "<<"
        Me.Btn_gm0100.UseVisualStyleBackColor = True
        '
        'Btn_gm0103
        '
        Me.Btn_gm0103.Location = New System.Drawing.Point(183, 55)
        Me.Btn_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0103.Name = "Btn_gm0103"
        Me.Btn_gm0103.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0103.TabIndex = 18
        Me.Btn_gm0103.Text = ">>"
        Me.Btn_gm0103.UseVisualStyleBackColor = True
        '
        'Btn_gm0101
        '
        Me.Btn_gm0101.Location = New System.Drawing.Point(63, 55)
        Me.Btn_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0101.Name = "Btn_gm0101"
        Me.Btn_gm0101.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0101.TabIndex = 16
        Me.Btn_gm0101.Text = "<"
        Me.Btn_gm0101.UseVisualStyleBackColor = True
        '
        'Btn_gm0102
        '
        Me.Btn_gm0102.Location = New System.Drawing.Point(123, 55)
        Me.Btn_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0102.Name = "Btn_gm0102"
        Me.Btn_gm0102.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0102.TabIndex = 17
        Me.Btn_gm0102.Text = ">"
        Me.Btn_gm0102.UseVisualStyleBackColor = True
        '
        'Gpb_gm0103
        '
        Me.Gpb_gm0103.Controls.Add(Me.Lbl_gm0100)
        Me.Gpb_gm0103.Controls.Add(Me.GridofWPow)
        Me.Gpb_gm0103.Location = New System.Drawing.Point(25, 129)
        Me.Gpb_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0103.Name = "Gpb_gm0103"
        Me.Gpb_gm0103.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0103.Size = New System.Drawing.Size(403, 284)
        Me.Gpb_gm0103.TabIndex = 2
        Me.Gpb_gm0103.TabStop = False
        Me.Gpb_gm0103.Text = "作用する荷重"
        '
        'Lbl_gm0100
        '
        Me.Lbl_gm0100.AutoSize = True
        Me.Lbl_gm0100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0100.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_gm0100.Location = New System.Drawing.Point(16, 20)
        Me.Lbl_gm0100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0100.Name = "Lbl_gm0100"
        Me.Lbl_gm0100.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0100.TabIndex = 12
        Me.Lbl_gm0100.Text = "Label43"
        '
        'GridofWPow
        '
        Me.GridofWPow.GARDENIA_Cell_Col_Flg = True
        Me.GridofWPow.GARDENIA_Cell_EditFlg = True
        Me.GridofWPow.GARDENIA_Cell_MAX_Value = 0
        Me.GridofWPow.GARDENIA_Cell_MIN_Value = 0
        Me.GridofWPow.GARDENIA_Cell_TxtEditFlg = True
        Me.GridofWPow.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWPow.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWPow.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWPow.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofWPow.GARDENIA_EnterFlg = False
        Me.GridofWPow.GARDENIA_GridName = ""
        Me.GridofWPow.GARDENIA_Gyo_CFlg = False
        Me.GridofWPow.GARDENIA_Gyo_Nmax = 0
        Me.GridofWPow.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofWPow.GARDENIA_HelpMsgFlag = False
        Me.GridofWPow.Gardenia_Img_Click_Flg = True
        Me.GridofWPow.GARDENIA_Img_Enb_Change = 0
        Me.GridofWPow.GARDENIA_KeyCmdDelFlg = False
        Me.GridofWPow.GARDENIA_LeaveEv_Flg = 0
        Me.GridofWPow.GARDENIA_LineMenuFlag = False
        Me.GridofWPow.GARDENIA_LineNoFlag = False
        Me.GridofWPow.GARDENIA_RowCount = 0
        Me.GridofWPow.GARDENIA_SelectCellColor_Flg = False
        Me.GridofWPow.AllowUserToAddRows = False
        Me.GridofWPow.AllowUserToDeleteRows = False
        Me.GridofWPow.AllowUserToResizeColumns = False
        Me.GridofWPow.AllowUserToResizeRows = False
        Me.GridofWPow.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWPow.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofWPow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWPow.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofWPow.Location = New System.Drawing.Point(26, 41)
        Me.GridofWPow.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofWPow.Name = "GridofWPow"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWPow.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofWPow.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWPow.RowTemplate.Height = 18
        Me.GridofWPow.ShowCellToolTips = False
        Me.GridofWPow.Size = New System.Drawing.Size(353, 220)
        Me.GridofWPow.StandardTab = True
        Me.GridofWPow.TabIndex = 11
        '
        'Pic_gm0101
        '
        Me.Pic_gm0101.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0101.Location = New System.Drawing.Point(443, 40)
        Me.Pic_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0101.Name = "Pic_gm0101"
        Me.Pic_gm0101.Size = New System.Drawing.Size(471, 461)
        Me.Pic_gm0101.TabIndex = 13
        Me.Pic_gm0101.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 646)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1141, 22)
        Me.StatusStrip1.TabIndex = 26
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
        Me.tssl2.Size = New System.Drawing.Size(1002, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTabNami
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1141, 668)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C001)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabNami"
        Me.Text = "波条件"
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Gpb_gm0106.ResumeLayout(False)
        Me.Gpb_gm0106.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Pnl_gm0100.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.GridofWave0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofWave1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofWave2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0104.ResumeLayout(False)
        Me.Gpb_gm0104.PerformLayout()
        CType(Me.Pic_gm0100, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0101.ResumeLayout(False)
        Me.Gpb_gm0101.PerformLayout()
        Me.Gpb_gm0100.ResumeLayout(False)
        Me.Gpb_gm0100.PerformLayout()
        Me.Gpb_gm0105.ResumeLayout(False)
        Me.Gpb_gm0105.PerformLayout()
        Me.Tab_P011.ResumeLayout(False)
        Me.Tab_P011.PerformLayout()
        Me.Pnl_gm0102.ResumeLayout(False)
        Me.Pnl_gm0102.PerformLayout()
        Me.Pnl_gm0101.ResumeLayout(False)
        Me.Pnl_gm0101.PerformLayout()
        Me.Gpb_gm0103.ResumeLayout(False)
        Me.Gpb_gm0103.PerformLayout()
        CType(Me.GridofWPow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C001 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P010 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0106 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0111 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0110 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help010 As System.Windows.Forms.Button
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0100 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0113 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0112 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0111 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0110 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GridofWave0 As VELNONIA.GARDENIA_GRID
    Friend WithEvents GridofWave1 As VELNONIA.GARDENIA_GRID
    Friend WithEvents GridofWave2 As VELNONIA.GARDENIA_GRID
    Friend WithEvents Gpb_gm0104 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0107 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0106 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_gm0100 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0101 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0104 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0103 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0105 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0100 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0105 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0109 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0108 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0101 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0102 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_P011 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help011 As System.Windows.Forms.Button
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0102 As System.Windows.Forms.Panel
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0101 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0105 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0106 As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm0101 As System.Windows.Forms.Panel
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0100 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0100 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0103 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0101 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0102 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0103 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0100 As System.Windows.Forms.Label
    Friend WithEvents GridofWPow As VELNONIA.GARDENIA_GRID
    Friend WithEvents Pic_gm0101 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Opt_gm0100 As System.Windows.Forms.RadioButton
End Class
