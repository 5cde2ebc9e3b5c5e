<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabHoka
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C006 = New System.Windows.Forms.TabControl()
        Me.Tab_P060 = New System.Windows.Forms.TabPage()
        Me.Bt_Help070 = New System.Windows.Forms.Button()
        Me.Pnl_dm0700 = New System.Windows.Forms.Panel()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Btn_gm0707 = New System.Windows.Forms.Button()
        Me.Btn_gm0706 = New System.Windows.Forms.Button()
        Me.Btn_gm0705 = New System.Windows.Forms.Button()
        Me.Btn_gm0704 = New System.Windows.Forms.Button()
        Me.Btn_gm0703 = New System.Windows.Forms.Button()
        Me.Btn_gm0702 = New System.Windows.Forms.Button()
        Me.Btn_gm0701 = New System.Windows.Forms.Button()
        Me.Btn_gm0700 = New System.Windows.Forms.Button()
        Me.Chk_gm0711 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0710 = New System.Windows.Forms.CheckBox()
        Me.Pic_gm0700 = New System.Windows.Forms.PictureBox()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Chk_gm0707 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Chk_gm0706 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Chk_gm0705 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Chk_gm0704 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Chk_gm0703 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Chk_gm0702 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Chk_gm0701 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Chk_gm0700 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GridofGPow0 = New VELNONIA.AEC_GRID()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Tab_P061 = New System.Windows.Forms.TabPage()
        Me.Bt_Help071 = New System.Windows.Forms.Button()
        Me.Pnl_dm0701 = New System.Windows.Forms.Panel()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Btn_gm0717 = New System.Windows.Forms.Button()
        Me.Btn_gm0716 = New System.Windows.Forms.Button()
        Me.Btn_gm0715 = New System.Windows.Forms.Button()
        Me.Btn_gm0714 = New System.Windows.Forms.Button()
        Me.Btn_gm0713 = New System.Windows.Forms.Button()
        Me.Btn_gm0712 = New System.Windows.Forms.Button()
        Me.Btn_gm0711 = New System.Windows.Forms.Button()
        Me.Btn_gm0710 = New System.Windows.Forms.Button()
        Me.Chk_gm0731 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0730 = New System.Windows.Forms.CheckBox()
        Me.Pic_gm0701 = New System.Windows.Forms.PictureBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Chk_gm0727 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Chk_gm0726 = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Chk_gm0725 = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Chk_gm0724 = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Chk_gm0723 = New System.Windows.Forms.CheckBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Chk_gm0722 = New System.Windows.Forms.CheckBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Chk_gm0721 = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Chk_gm0720 = New System.Windows.Forms.CheckBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GridofGPow1 = New VELNONIA.AEC_GRID()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C006.SuspendLayout()
        Me.Tab_P060.SuspendLayout()
        Me.Pnl_dm0700.SuspendLayout()
        Me.Panel90.SuspendLayout()
        CType(Me.Pic_gm0700, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel62.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.GridofGPow0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Tab_P061.SuspendLayout()
        Me.Pnl_dm0701.SuspendLayout()
        Me.Panel89.SuspendLayout()
        CType(Me.Pic_gm0701, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel68.SuspendLayout()
        CType(Me.GridofGPow1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P060)
        Me.Tab_C006.Controls.Add(Me.Tab_P061)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C006.Location = New System.Drawing.Point(29, 13)
        Me.Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 18
        '
        'Tab_P060
        '
        Me.Tab_P060.Controls.Add(Me.Bt_Help070)
        Me.Tab_P060.Controls.Add(Me.Pnl_dm0700)
        Me.Tab_P060.Controls.Add(Me.Chk_gm0711)
        Me.Tab_P060.Controls.Add(Me.Chk_gm0710)
        Me.Tab_P060.Controls.Add(Me.Pic_gm0700)
        Me.Tab_P060.Controls.Add(Me.Panel62)
        Me.Tab_P060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P060.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P060.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P060.Name = "Tab_P060"
        Me.Tab_P060.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P060.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P060.TabIndex = 0
        Me.Tab_P060.Text = "変動波浪"
        Me.Tab_P060.UseVisualStyleBackColor = True
        '
        'Bt_Help070
        '
        Me.Bt_Help070.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help070.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help070.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help070.Name = "Bt_Help070"
        Me.Bt_Help070.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help070.TabIndex = 24
        Me.Bt_Help070.Text = "ヘルプ"
        Me.Bt_Help070.UseVisualStyleBackColor = True
        '
        'Pnl_dm0700
        '
        Me.Pnl_dm0700.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_dm0700.Controls.Add(Me.Panel90)
        Me.Pnl_dm0700.Location = New System.Drawing.Point(847, 42)
        Me.Pnl_dm0700.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_dm0700.Name = "Pnl_dm0700"
        Me.Pnl_dm0700.Size = New System.Drawing.Size(67, 193)
        Me.Pnl_dm0700.TabIndex = 1
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.Btn_gm0707)
        Me.Panel90.Controls.Add(Me.Btn_gm0706)
        Me.Panel90.Controls.Add(Me.Btn_gm0705)
        Me.Panel90.Controls.Add(Me.Btn_gm0704)
        Me.Panel90.Controls.Add(Me.Btn_gm0703)
        Me.Panel90.Controls.Add(Me.Btn_gm0702)
        Me.Panel90.Controls.Add(Me.Btn_gm0701)
        Me.Panel90.Controls.Add(Me.Btn_gm0700)
        Me.Panel90.Location = New System.Drawing.Point(13, 11)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(68, 196)
        Me.Panel90.TabIndex = 1
        '
        'Btn_gm0707
        '
        Me.Btn_gm0707.Location = New System.Drawing.Point(1, 158)
        Me.Btn_gm0707.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0707.Name = "Btn_gm0707"
        Me.Btn_gm0707.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0707.TabIndex = 7
        Me.Btn_gm0707.Text = "削除"
        Me.Btn_gm0707.UseVisualStyleBackColor = True
        '
        'Btn_gm0706
        '
        Me.Btn_gm0706.Location = New System.Drawing.Point(1, 135)
        Me.Btn_gm0706.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0706.Name = "Btn_gm0706"
        Me.Btn_gm0706.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0706.TabIndex = 6
        Me.Btn_gm0706.Text = "削除"
        Me.Btn_gm0706.UseVisualStyleBackColor = True
        '
        'Btn_gm0705
        '
        Me.Btn_gm0705.Location = New System.Drawing.Point(1, 112)
        Me.Btn_gm0705.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0705.Name = "Btn_gm0705"
        Me.Btn_gm0705.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0705.TabIndex = 5
        Me.Btn_gm0705.Text = "削除"
        Me.Btn_gm0705.UseVisualStyleBackColor = True
        '
        'Btn_gm0704
        '
        Me.Btn_gm0704.Location = New System.Drawing.Point(1, 90)
        Me.Btn_gm0704.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0704.Name = "Btn_gm0704"
        Me.Btn_gm0704.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0704.TabIndex = 32
        Me.Btn_gm0704.Text = "削除"
        Me.Btn_gm0704.UseVisualStyleBackColor = True
        '
        'Btn_gm0703
        '
        Me.Btn_gm0703.Location = New System.Drawing.Point(1, 68)
        Me.Btn_gm0703.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0703.Name = "Btn_gm0703"
        Me.Btn_gm0703.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0703.TabIndex = 4
        Me.Btn_gm0703.Text = "削除"
        Me.Btn_gm0703.UseVisualStyleBackColor = True
        '
        'Btn_gm0702
        '
        Me.Btn_gm0702.Location = New System.Drawing.Point(1, 45)
        Me.Btn_gm0702.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0702.Name = "Btn_gm0702"
        Me.Btn_gm0702.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0702.TabIndex = 2
        Me.Btn_gm0702.Text = "削除"
        Me.Btn_gm0702.UseVisualStyleBackColor = True
        '
        'Btn_gm0701
        '
        Me.Btn_gm0701.Location = New System.Drawing.Point(1, 22)
        Me.Btn_gm0701.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0701.Name = "Btn_gm0701"
        Me.Btn_gm0701.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0701.TabIndex = 1
        Me.Btn_gm0701.Text = "削除"
        Me.Btn_gm0701.UseVisualStyleBackColor = True
        '
        'Btn_gm0700
        '
        Me.Btn_gm0700.Location = New System.Drawing.Point(1, 0)
        Me.Btn_gm0700.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0700.Name = "Btn_gm0700"
        Me.Btn_gm0700.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0700.TabIndex = 0
        Me.Btn_gm0700.Text = "削除"
        Me.Btn_gm0700.UseVisualStyleBackColor = True
        '
        'Chk_gm0711
        '
        Me.Chk_gm0711.AutoSize = True
        Me.Chk_gm0711.Location = New System.Drawing.Point(652, 509)
        Me.Chk_gm0711.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0711.Name = "Chk_gm0711"
        Me.Chk_gm0711.Size = New System.Drawing.Size(298, 19)
        Me.Chk_gm0711.TabIndex = 2
        Me.Chk_gm0711.Text = "波の山・波の谷で水平力を反転させる"
        Me.Chk_gm0711.UseVisualStyleBackColor = True
        '
        'Chk_gm0710
        '
        Me.Chk_gm0710.AutoSize = True
        Me.Chk_gm0710.Location = New System.Drawing.Point(348, 509)
        Me.Chk_gm0710.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0710.Name = "Chk_gm0710"
        Me.Chk_gm0710.Size = New System.Drawing.Size(298, 19)
        Me.Chk_gm0710.TabIndex = 1
        Me.Chk_gm0710.Text = "波の山・波の谷で鉛直力を反転させる"
        Me.Chk_gm0710.UseVisualStyleBackColor = True
        '
        'Pic_gm0700
        '
        Me.Pic_gm0700.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0700.Location = New System.Drawing.Point(76, 11)
        Me.Pic_gm0700.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0700.Name = "Pic_gm0700"
        Me.Pic_gm0700.Size = New System.Drawing.Size(747, 242)
        Me.Pic_gm0700.TabIndex = 23
        Me.Pic_gm0700.TabStop = False
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Panel31)
        Me.Panel62.Controls.Add(Me.Panel52)
        Me.Panel62.Controls.Add(Me.Panel27)
        Me.Panel62.Controls.Add(Me.Panel29)
        Me.Panel62.Controls.Add(Me.Panel24)
        Me.Panel62.Controls.Add(Me.Panel25)
        Me.Panel62.Controls.Add(Me.Panel21)
        Me.Panel62.Controls.Add(Me.Panel19)
        Me.Panel62.Controls.Add(Me.Panel1)
        Me.Panel62.Controls.Add(Me.GridofGPow0)
        Me.Panel62.Controls.Add(Me.Panel40)
        Me.Panel62.Controls.Add(Me.Panel41)
        Me.Panel62.Controls.Add(Me.Panel42)
        Me.Panel62.Controls.Add(Me.Panel43)
        Me.Panel62.Controls.Add(Me.Panel45)
        Me.Panel62.Controls.Add(Me.Panel46)
        Me.Panel62.Controls.Add(Me.Panel47)
        Me.Panel62.Controls.Add(Me.Panel48)
        Me.Panel62.Controls.Add(Me.Panel49)
        Me.Panel62.Controls.Add(Me.Panel51)
        Me.Panel62.Controls.Add(Me.Panel50)
        Me.Panel62.Location = New System.Drawing.Point(59, 264)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(800, 242)
        Me.Panel62.TabIndex = 0
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Chk_gm0707)
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Location = New System.Drawing.Point(82, 203)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(115, 23)
        Me.Panel31.TabIndex = 7
        '
        'Chk_gm0707
        '
        Me.Chk_gm0707.AutoSize = True
        Me.Chk_gm0707.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0707.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0707.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0707.Name = "Chk_gm0707"
        Me.Chk_gm0707.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0707.TabIndex = 7
        Me.Chk_gm0707.Text = "波の谷で作用"
        Me.Chk_gm0707.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(7, 2)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 15)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "波の谷"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Chk_gm0706)
        Me.Panel52.Controls.Add(Me.Label33)
        Me.Panel52.Location = New System.Drawing.Point(82, 181)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(115, 23)
        Me.Panel52.TabIndex = 6
        '
        'Chk_gm0706
        '
        Me.Chk_gm0706.AutoSize = True
        Me.Chk_gm0706.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0706.Location = New System.Drawing.Point(3, 3)
        Me.Chk_gm0706.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0706.Name = "Chk_gm0706"
        Me.Chk_gm0706.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0706.TabIndex = 6
        Me.Chk_gm0706.Text = "波の山で作用"
        Me.Chk_gm0706.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(7, 2)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 15)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "波の山"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Chk_gm0705)
        Me.Panel27.Controls.Add(Me.Label5)
        Me.Panel27.Location = New System.Drawing.Point(82, 159)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(115, 23)
        Me.Panel27.TabIndex = 5
        '
        'Chk_gm0705
        '
        Me.Chk_gm0705.AutoSize = True
        Me.Chk_gm0705.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0705.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0705.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0705.Name = "Chk_gm0705"
        Me.Chk_gm0705.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0705.TabIndex = 5
        Me.Chk_gm0705.Text = "波の谷で作用"
        Me.Chk_gm0705.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "波の谷"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Chk_gm0704)
        Me.Panel29.Controls.Add(Me.Label13)
        Me.Panel29.Location = New System.Drawing.Point(82, 137)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(115, 23)
        Me.Panel29.TabIndex = 4
        '
        'Chk_gm0704
        '
        Me.Chk_gm0704.AutoSize = True
        Me.Chk_gm0704.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0704.Location = New System.Drawing.Point(3, 2)
        Me.Chk_gm0704.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0704.Name = "Chk_gm0704"
        Me.Chk_gm0704.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0704.TabIndex = 4
        Me.Chk_gm0704.Text = "波の山で作用"
        Me.Chk_gm0704.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 2)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "波の山"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Chk_gm0703)
        Me.Panel24.Controls.Add(Me.Label3)
        Me.Panel24.Location = New System.Drawing.Point(82, 115)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(115, 23)
        Me.Panel24.TabIndex = 3
        '
        'Chk_gm0703
        '
        Me.Chk_gm0703.AutoSize = True
        Me.Chk_gm0703.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0703.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0703.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0703.Name = "Chk_gm0703"
        Me.Chk_gm0703.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0703.TabIndex = 3
        Me.Chk_gm0703.Text = "波の谷で作用"
        Me.Chk_gm0703.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "波の谷"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Chk_gm0702)
        Me.Panel25.Controls.Add(Me.Label4)
        Me.Panel25.Location = New System.Drawing.Point(82, 93)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(115, 23)
        Me.Panel25.TabIndex = 2
        '
        'Chk_gm0702
        '
        Me.Chk_gm0702.AutoSize = True
        Me.Chk_gm0702.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0702.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0702.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0702.Name = "Chk_gm0702"
        Me.Chk_gm0702.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0702.TabIndex = 2
        Me.Chk_gm0702.Text = "波の山で作用"
        Me.Chk_gm0702.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "波の山"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Chk_gm0701)
        Me.Panel21.Controls.Add(Me.Label2)
        Me.Panel21.Location = New System.Drawing.Point(82, 71)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(115, 23)
        Me.Panel21.TabIndex = 1
        '
        'Chk_gm0701
        '
        Me.Chk_gm0701.AutoSize = True
        Me.Chk_gm0701.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0701.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0701.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0701.Name = "Chk_gm0701"
        Me.Chk_gm0701.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0701.TabIndex = 1
        Me.Chk_gm0701.Text = "波の谷で作用"
        Me.Chk_gm0701.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "波の谷"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Chk_gm0700)
        Me.Panel19.Location = New System.Drawing.Point(82, 49)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(115, 23)
        Me.Panel19.TabIndex = 0
        '
        'Chk_gm0700
        '
        Me.Chk_gm0700.AutoSize = True
        Me.Chk_gm0700.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0700.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0700.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0700.Name = "Chk_gm0700"
        Me.Chk_gm0700.Size = New System.Drawing.Size(110, 19)
        Me.Chk_gm0700.TabIndex = 0
        Me.Chk_gm0700.Text = "波の山で作用"
        Me.Chk_gm0700.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(193, 46)
        Me.Panel1.TabIndex = 21
        '
        'GridofGPow0
        '
        Me.GridofGPow0.AEC_Cell_Col_Flg = True
        Me.GridofGPow0.AEC_Cell_EditFlg = True
        Me.GridofGPow0.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow0.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow0.AEC_Cell_TxtEditFlg = True
        Me.GridofGPow0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow0.AEC_EnterFlg = False
        Me.GridofGPow0.AEC_GridName = ""
        Me.GridofGPow0.AEC_Gyo_CFlg = False
        Me.GridofGPow0.AEC_Gyo_Nmax = 0
        Me.GridofGPow0.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow0.AEC_HelpMsgFlag = False
        Me.GridofGPow0.Aec_Img_Click_Flg = True
        Me.GridofGPow0.AEC_Img_Enb_Change = 0
        Me.GridofGPow0.AEC_KeyCmdDelFlg = False
        Me.GridofGPow0.AEC_LeaveEv_Flg = 0
        Me.GridofGPow0.AEC_LineMenuFlag = False
        Me.GridofGPow0.AEC_LineNoFlag = False
        Me.GridofGPow0.AEC_RowCount = 0
        Me.GridofGPow0.AEC_SelectCellColor_Flg = False
        Me.GridofGPow0.AllowUserToAddRows = False
        Me.GridofGPow0.AllowUserToDeleteRows = False
        Me.GridofGPow0.AllowUserToResizeColumns = False
        Me.GridofGPow0.AllowUserToResizeRows = False
        Me.GridofGPow0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGPow0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow0.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGPow0.Location = New System.Drawing.Point(196, 49)
        Me.GridofGPow0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow0.Name = "GridofGPow0"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow0.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGPow0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow0.RowTemplate.Height = 18
        Me.GridofGPow0.ShowCellToolTips = False
        Me.GridofGPow0.Size = New System.Drawing.Size(590, 177)
        Me.GridofGPow0.StandardTab = True
        Me.GridofGPow0.TabIndex = 8
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label201)
        Me.Panel40.Location = New System.Drawing.Point(4, 49)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(79, 45)
        Me.Panel40.TabIndex = 1
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label201.Location = New System.Drawing.Point(9, 15)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(55, 15)
        Me.Label201.TabIndex = 0
        Me.Label201.Text = "H.H.W.L"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label202)
        Me.Panel41.Location = New System.Drawing.Point(4, 93)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(79, 45)
        Me.Panel41.TabIndex = 2
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label202.Location = New System.Drawing.Point(9, 16)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(42, 15)
        Me.Label202.TabIndex = 0
        Me.Label202.Text = "H.W.L"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label203)
        Me.Panel42.Location = New System.Drawing.Point(4, 137)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(79, 45)
        Me.Panel42.TabIndex = 3
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label203.Location = New System.Drawing.Point(9, 16)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(40, 15)
        Me.Label203.TabIndex = 0
        Me.Label203.Text = "L.W.L"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label204)
        Me.Panel43.Location = New System.Drawing.Point(4, 181)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(79, 45)
        Me.Panel43.TabIndex = 4
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label204.Location = New System.Drawing.Point(4, 16)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(67, 15)
        Me.Label204.TabIndex = 0
        Me.Label204.Text = "任意潮位"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label206)
        Me.Panel45.Location = New System.Drawing.Point(196, 4)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(134, 46)
        Me.Panel45.TabIndex = 6
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label206.Location = New System.Drawing.Point(52, 14)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(37, 15)
        Me.Label206.TabIndex = 0
        Me.Label206.Text = "名称"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label207)
        Me.Panel46.Location = New System.Drawing.Point(329, 26)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(115, 24)
        Me.Panel46.TabIndex = 7
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label207.Location = New System.Drawing.Point(13, 4)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(88, 15)
        Me.Label207.TabIndex = 0
        Me.Label207.Text = "作用位置(m)"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label208)
        Me.Panel47.Location = New System.Drawing.Point(443, 26)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(115, 24)
        Me.Panel47.TabIndex = 8
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label208.Location = New System.Drawing.Point(8, 4)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(98, 15)
        Me.Label208.TabIndex = 0
        Me.Label208.Text = "作用力(kN/m)"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label209)
        Me.Panel48.Location = New System.Drawing.Point(329, 4)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(229, 23)
        Me.Panel48.TabIndex = 9
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label209.Location = New System.Drawing.Point(87, 4)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(52, 15)
        Me.Label209.TabIndex = 0
        Me.Label209.Text = "鉛直力"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label210)
        Me.Panel49.Location = New System.Drawing.Point(557, 4)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(229, 23)
        Me.Panel49.TabIndex = 12
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label210.Location = New System.Drawing.Point(87, 4)
        Me.Label210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(52, 15)
        Me.Label210.TabIndex = 0
        Me.Label210.Text = "水平力"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label212)
        Me.Panel51.Location = New System.Drawing.Point(557, 26)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(115, 24)
        Me.Panel51.TabIndex = 10
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label212.Location = New System.Drawing.Point(11, 4)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(88, 15)
        Me.Label212.TabIndex = 0
        Me.Label212.Text = "作用位置(m)"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label211)
        Me.Panel50.Location = New System.Drawing.Point(671, 26)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(115, 24)
        Me.Panel50.TabIndex = 11
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label211.Location = New System.Drawing.Point(7, 4)
        Me.Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(98, 15)
        Me.Label211.TabIndex = 0
        Me.Label211.Text = "作用力(kN/m)"
        '
        'Tab_P061
        '
        Me.Tab_P061.Controls.Add(Me.Bt_Help071)
        Me.Tab_P061.Controls.Add(Me.Pnl_dm0701)
        Me.Tab_P061.Controls.Add(Me.Chk_gm0731)
        Me.Tab_P061.Controls.Add(Me.Chk_gm0730)
        Me.Tab_P061.Controls.Add(Me.Pic_gm0701)
        Me.Tab_P061.Controls.Add(Me.Panel15)
        Me.Tab_P061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P061.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P061.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P061.Name = "Tab_P061"
        Me.Tab_P061.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P061.TabIndex = 1
        Me.Tab_P061.Text = "レベル1地震動"
        Me.Tab_P061.UseVisualStyleBackColor = True
        '
        'Bt_Help071
        '
        Me.Bt_Help071.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help071.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help071.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help071.Name = "Bt_Help071"
        Me.Bt_Help071.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help071.TabIndex = 26
        Me.Bt_Help071.Text = "ヘルプ"
        Me.Bt_Help071.UseVisualStyleBackColor = True
        '
        'Pnl_dm0701
        '
        Me.Pnl_dm0701.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_dm0701.Controls.Add(Me.Panel89)
        Me.Pnl_dm0701.Location = New System.Drawing.Point(847, 42)
        Me.Pnl_dm0701.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_dm0701.Name = "Pnl_dm0701"
        Me.Pnl_dm0701.Size = New System.Drawing.Size(67, 193)
        Me.Pnl_dm0701.TabIndex = 0
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.Btn_gm0717)
        Me.Panel89.Controls.Add(Me.Btn_gm0716)
        Me.Panel89.Controls.Add(Me.Btn_gm0715)
        Me.Panel89.Controls.Add(Me.Btn_gm0714)
        Me.Panel89.Controls.Add(Me.Btn_gm0713)
        Me.Panel89.Controls.Add(Me.Btn_gm0712)
        Me.Panel89.Controls.Add(Me.Btn_gm0711)
        Me.Panel89.Controls.Add(Me.Btn_gm0710)
        Me.Panel89.Location = New System.Drawing.Point(15, 16)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(68, 191)
        Me.Panel89.TabIndex = 1
        '
        'Btn_gm0717
        '
        Me.Btn_gm0717.Location = New System.Drawing.Point(1, 158)
        Me.Btn_gm0717.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0717.Name = "Btn_gm0717"
        Me.Btn_gm0717.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0717.TabIndex = 7
        Me.Btn_gm0717.Text = "削除"
        Me.Btn_gm0717.UseVisualStyleBackColor = True
        '
        'Btn_gm0716
        '
        Me.Btn_gm0716.Location = New System.Drawing.Point(1, 135)
        Me.Btn_gm0716.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0716.Name = "Btn_gm0716"
        Me.Btn_gm0716.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0716.TabIndex = 6
        Me.Btn_gm0716.Text = "削除"
        Me.Btn_gm0716.UseVisualStyleBackColor = True
        '
        'Btn_gm0715
        '
        Me.Btn_gm0715.Location = New System.Drawing.Point(1, 112)
        Me.Btn_gm0715.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0715.Name = "Btn_gm0715"
        Me.Btn_gm0715.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0715.TabIndex = 5
        Me.Btn_gm0715.Text = "削除"
        Me.Btn_gm0715.UseVisualStyleBackColor = True
        '
        'Btn_gm0714
        '
        Me.Btn_gm0714.Location = New System.Drawing.Point(1, 90)
        Me.Btn_gm0714.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0714.Name = "Btn_gm0714"
        Me.Btn_gm0714.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0714.TabIndex = 32
        Me.Btn_gm0714.Text = "削除"
        Me.Btn_gm0714.UseVisualStyleBackColor = True
        '
        'Btn_gm0713
        '
        Me.Btn_gm0713.Location = New System.Drawing.Point(1, 68)
        Me.Btn_gm0713.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0713.Name = "Btn_gm0713"
        Me.Btn_gm0713.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0713.TabIndex = 4
        Me.Btn_gm0713.Text = "削除"
        Me.Btn_gm0713.UseVisualStyleBackColor = True
        '
        'Btn_gm0712
        '
        Me.Btn_gm0712.Location = New System.Drawing.Point(1, 45)
        Me.Btn_gm0712.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0712.Name = "Btn_gm0712"
        Me.Btn_gm0712.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0712.TabIndex = 2
        Me.Btn_gm0712.Text = "削除"
        Me.Btn_gm0712.UseVisualStyleBackColor = True
        '
        'Btn_gm0711
        '
        Me.Btn_gm0711.Location = New System.Drawing.Point(1, 22)
        Me.Btn_gm0711.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0711.Name = "Btn_gm0711"
        Me.Btn_gm0711.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0711.TabIndex = 1
        Me.Btn_gm0711.Text = "削除"
        Me.Btn_gm0711.UseVisualStyleBackColor = True
        '
        'Btn_gm0710
        '
        Me.Btn_gm0710.Location = New System.Drawing.Point(1, 0)
        Me.Btn_gm0710.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0710.Name = "Btn_gm0710"
        Me.Btn_gm0710.Size = New System.Drawing.Size(65, 24)
        Me.Btn_gm0710.TabIndex = 0
        Me.Btn_gm0710.Text = "削除"
        Me.Btn_gm0710.UseVisualStyleBackColor = True
        '
        'Chk_gm0731
        '
        Me.Chk_gm0731.AutoSize = True
        Me.Chk_gm0731.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0731.Location = New System.Drawing.Point(652, 509)
        Me.Chk_gm0731.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0731.Name = "Chk_gm0731"
        Me.Chk_gm0731.Size = New System.Drawing.Size(256, 19)
        Me.Chk_gm0731.TabIndex = 2
        Me.Chk_gm0731.Text = "港外側・港内側で水平力を反転させる"
        Me.Chk_gm0731.UseVisualStyleBackColor = True
        '
        'Chk_gm0730
        '
        Me.Chk_gm0730.AutoSize = True
        Me.Chk_gm0730.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0730.Location = New System.Drawing.Point(348, 509)
        Me.Chk_gm0730.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0730.Name = "Chk_gm0730"
        Me.Chk_gm0730.Size = New System.Drawing.Size(256, 19)
        Me.Chk_gm0730.TabIndex = 1
        Me.Chk_gm0730.Text = "港外側・港内側で鉛直力を反転させる"
        Me.Chk_gm0730.UseVisualStyleBackColor = True
        '
        'Pic_gm0701
        '
        Me.Pic_gm0701.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0701.Location = New System.Drawing.Point(76, 11)
        Me.Pic_gm0701.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0701.Name = "Pic_gm0701"
        Me.Pic_gm0701.Size = New System.Drawing.Size(747, 242)
        Me.Pic_gm0701.TabIndex = 25
        Me.Pic_gm0701.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Panel26)
        Me.Panel15.Controls.Add(Me.Panel28)
        Me.Panel15.Controls.Add(Me.Panel30)
        Me.Panel15.Controls.Add(Me.Panel32)
        Me.Panel15.Controls.Add(Me.Panel33)
        Me.Panel15.Controls.Add(Me.Panel34)
        Me.Panel15.Controls.Add(Me.Panel35)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Controls.Add(Me.Panel18)
        Me.Panel15.Controls.Add(Me.Panel53)
        Me.Panel15.Controls.Add(Me.Panel54)
        Me.Panel15.Controls.Add(Me.Panel22)
        Me.Panel15.Controls.Add(Me.Panel55)
        Me.Panel15.Controls.Add(Me.Panel56)
        Me.Panel15.Controls.Add(Me.Panel20)
        Me.Panel15.Controls.Add(Me.Panel57)
        Me.Panel15.Controls.Add(Me.Panel58)
        Me.Panel15.Controls.Add(Me.Panel59)
        Me.Panel15.Controls.Add(Me.Panel68)
        Me.Panel15.Controls.Add(Me.Panel2)
        Me.Panel15.Controls.Add(Me.GridofGPow1)
        Me.Panel15.Location = New System.Drawing.Point(59, 264)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(800, 242)
        Me.Panel15.TabIndex = 0
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label36)
        Me.Panel26.Location = New System.Drawing.Point(196, 4)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(134, 46)
        Me.Panel26.TabIndex = 34
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(52, 14)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(37, 15)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "名称"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label188)
        Me.Panel28.Location = New System.Drawing.Point(329, 26)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(115, 24)
        Me.Panel28.TabIndex = 35
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label188.Location = New System.Drawing.Point(13, 4)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(88, 15)
        Me.Label188.TabIndex = 0
        Me.Label188.Text = "作用位置(m)"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label205)
        Me.Panel30.Location = New System.Drawing.Point(443, 26)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(115, 24)
        Me.Panel30.TabIndex = 36
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label205.Location = New System.Drawing.Point(8, 4)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(98, 15)
        Me.Label205.TabIndex = 0
        Me.Label205.Text = "作用力(kN/m)"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label222)
        Me.Panel32.Location = New System.Drawing.Point(329, 4)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(229, 23)
        Me.Panel32.TabIndex = 37
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label222.Location = New System.Drawing.Point(87, 4)
        Me.Label222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(52, 15)
        Me.Label222.TabIndex = 0
        Me.Label222.Text = "鉛直力"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label230)
        Me.Panel33.Location = New System.Drawing.Point(557, 4)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(229, 23)
        Me.Panel33.TabIndex = 40
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label230.Location = New System.Drawing.Point(87, 4)
        Me.Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(52, 15)
        Me.Label230.TabIndex = 0
        Me.Label230.Text = "水平力"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label232)
        Me.Panel34.Location = New System.Drawing.Point(557, 26)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(115, 24)
        Me.Panel34.TabIndex = 38
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label232.Location = New System.Drawing.Point(11, 4)
        Me.Label232.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(88, 15)
        Me.Label232.TabIndex = 0
        Me.Label232.Text = "作用位置(m)"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label233)
        Me.Panel35.Location = New System.Drawing.Point(671, 26)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(115, 24)
        Me.Panel35.TabIndex = 39
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label233.Location = New System.Drawing.Point(7, 4)
        Me.Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(98, 15)
        Me.Label233.TabIndex = 0
        Me.Label233.Text = "作用力(kN/m)"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label1)
        Me.Panel16.Location = New System.Drawing.Point(4, 49)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(79, 45)
        Me.Panel16.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "H.H.W.L"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label30)
        Me.Panel18.Location = New System.Drawing.Point(4, 93)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(79, 45)
        Me.Panel18.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(9, 16)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 15)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "H.W.L"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Chk_gm0727)
        Me.Panel53.Controls.Add(Me.Label35)
        Me.Panel53.Location = New System.Drawing.Point(82, 203)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(115, 23)
        Me.Panel53.TabIndex = 7
        '
        'Chk_gm0727
        '
        Me.Chk_gm0727.AutoSize = True
        Me.Chk_gm0727.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0727.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0727.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0727.Name = "Chk_gm0727"
        Me.Chk_gm0727.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0727.TabIndex = 7
        Me.Chk_gm0727.Text = "港内側で作用"
        Me.Chk_gm0727.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(7, 2)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 15)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "港内側"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Chk_gm0726)
        Me.Panel54.Controls.Add(Me.Label37)
        Me.Panel54.Location = New System.Drawing.Point(82, 181)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(115, 23)
        Me.Panel54.TabIndex = 6
        '
        'Chk_gm0726
        '
        Me.Chk_gm0726.AutoSize = True
        Me.Chk_gm0726.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0726.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0726.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0726.Name = "Chk_gm0726"
        Me.Chk_gm0726.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0726.TabIndex = 6
        Me.Chk_gm0726.Text = "港外側で作用"
        Me.Chk_gm0726.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(7, 2)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 15)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "港外側"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label34)
        Me.Panel22.Location = New System.Drawing.Point(4, 181)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(79, 45)
        Me.Panel22.TabIndex = 33
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(4, 16)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 15)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "任意潮位"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Chk_gm0725)
        Me.Panel55.Controls.Add(Me.Label38)
        Me.Panel55.Location = New System.Drawing.Point(82, 159)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(115, 23)
        Me.Panel55.TabIndex = 5
        '
        'Chk_gm0725
        '
        Me.Chk_gm0725.AutoSize = True
        Me.Chk_gm0725.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0725.Location = New System.Drawing.Point(3, 2)
        Me.Chk_gm0725.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0725.Name = "Chk_gm0725"
        Me.Chk_gm0725.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0725.TabIndex = 5
        Me.Chk_gm0725.Text = "港内側で作用"
        Me.Chk_gm0725.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 2)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 15)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "港内側"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Chk_gm0724)
        Me.Panel56.Controls.Add(Me.Label64)
        Me.Panel56.Location = New System.Drawing.Point(82, 137)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(115, 23)
        Me.Panel56.TabIndex = 4
        '
        'Chk_gm0724
        '
        Me.Chk_gm0724.AutoSize = True
        Me.Chk_gm0724.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0724.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0724.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0724.Name = "Chk_gm0724"
        Me.Chk_gm0724.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0724.TabIndex = 4
        Me.Chk_gm0724.Text = "港外側で作用"
        Me.Chk_gm0724.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(7, 2)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 15)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "港外側"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label32)
        Me.Panel20.Location = New System.Drawing.Point(4, 137)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(79, 45)
        Me.Panel20.TabIndex = 32
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(9, 16)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 15)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "L.W.L"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Chk_gm0723)
        Me.Panel57.Controls.Add(Me.Label65)
        Me.Panel57.Location = New System.Drawing.Point(82, 115)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(115, 23)
        Me.Panel57.TabIndex = 3
        '
        'Chk_gm0723
        '
        Me.Chk_gm0723.AutoSize = True
        Me.Chk_gm0723.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0723.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0723.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0723.Name = "Chk_gm0723"
        Me.Chk_gm0723.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0723.TabIndex = 3
        Me.Chk_gm0723.Text = "港内側で作用"
        Me.Chk_gm0723.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(7, 2)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(55, 15)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "港内側"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Chk_gm0722)
        Me.Panel58.Controls.Add(Me.Label66)
        Me.Panel58.Location = New System.Drawing.Point(82, 93)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(115, 23)
        Me.Panel58.TabIndex = 2
        '
        'Chk_gm0722
        '
        Me.Chk_gm0722.AutoSize = True
        Me.Chk_gm0722.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0722.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0722.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0722.Name = "Chk_gm0722"
        Me.Chk_gm0722.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0722.TabIndex = 2
        Me.Chk_gm0722.Text = "港外側で作用"
        Me.Chk_gm0722.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(7, 2)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 15)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "港外側"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Chk_gm0721)
        Me.Panel59.Controls.Add(Me.Label67)
        Me.Panel59.Location = New System.Drawing.Point(82, 71)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(115, 23)
        Me.Panel59.TabIndex = 1
        '
        'Chk_gm0721
        '
        Me.Chk_gm0721.AutoSize = True
        Me.Chk_gm0721.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0721.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0721.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0721.Name = "Chk_gm0721"
        Me.Chk_gm0721.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0721.TabIndex = 1
        Me.Chk_gm0721.Text = "港内側で作用"
        Me.Chk_gm0721.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(7, 2)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(55, 15)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "港内側"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Chk_gm0720)
        Me.Panel68.Controls.Add(Me.Label68)
        Me.Panel68.Location = New System.Drawing.Point(82, 49)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(115, 23)
        Me.Panel68.TabIndex = 0
        '
        'Chk_gm0720
        '
        Me.Chk_gm0720.AutoSize = True
        Me.Chk_gm0720.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0720.Location = New System.Drawing.Point(3, 1)
        Me.Chk_gm0720.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0720.Name = "Chk_gm0720"
        Me.Chk_gm0720.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0720.TabIndex = 0
        Me.Chk_gm0720.Text = "港外側で作用"
        Me.Chk_gm0720.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(7, 2)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 15)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "港外側"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(193, 46)
        Me.Panel2.TabIndex = 29
        '
        'GridofGPow1
        '
        Me.GridofGPow1.AEC_Cell_Col_Flg = True
        Me.GridofGPow1.AEC_Cell_EditFlg = True
        Me.GridofGPow1.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow1.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow1.AEC_Cell_TxtEditFlg = True
        Me.GridofGPow1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow1.AEC_EnterFlg = False
        Me.GridofGPow1.AEC_GridName = ""
        Me.GridofGPow1.AEC_Gyo_CFlg = False
        Me.GridofGPow1.AEC_Gyo_Nmax = 0
        Me.GridofGPow1.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow1.AEC_HelpMsgFlag = False
        Me.GridofGPow1.Aec_Img_Click_Flg = True
        Me.GridofGPow1.AEC_Img_Enb_Change = 0
        Me.GridofGPow1.AEC_KeyCmdDelFlg = False
        Me.GridofGPow1.AEC_LeaveEv_Flg = 0
        Me.GridofGPow1.AEC_LineMenuFlag = False
        Me.GridofGPow1.AEC_LineNoFlag = False
        Me.GridofGPow1.AEC_RowCount = 0
        Me.GridofGPow1.AEC_SelectCellColor_Flg = False
        Me.GridofGPow1.AllowUserToAddRows = False
        Me.GridofGPow1.AllowUserToDeleteRows = False
        Me.GridofGPow1.AllowUserToResizeColumns = False
        Me.GridofGPow1.AllowUserToResizeRows = False
        Me.GridofGPow1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGPow1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow1.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGPow1.Location = New System.Drawing.Point(196, 49)
        Me.GridofGPow1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow1.Name = "GridofGPow1"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow1.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGPow1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow1.RowTemplate.Height = 18
        Me.GridofGPow1.ShowCellToolTips = False
        Me.GridofGPow1.Size = New System.Drawing.Size(590, 177)
        Me.GridofGPow1.StandardTab = True
        Me.GridofGPow1.TabIndex = 8
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 660)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1081, 22)
        Me.StatusStrip1.TabIndex = 57
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTabHoka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1081, 682)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C006)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabHoka"
        Me.Text = "他外力"
        Me.Tab_C006.ResumeLayout(False)
        Me.Tab_P060.ResumeLayout(False)
        Me.Tab_P060.PerformLayout()
        Me.Pnl_dm0700.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        CType(Me.Pic_gm0700, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel62.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.GridofGPow0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Tab_P061.ResumeLayout(False)
        Me.Tab_P061.PerformLayout()
        Me.Pnl_dm0701.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        CType(Me.Pic_gm0701, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        CType(Me.GridofGPow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P060 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help070 As System.Windows.Forms.Button
    Friend WithEvents Pnl_dm0700 As System.Windows.Forms.Panel
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm0707 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0706 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0705 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0704 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0703 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0702 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0701 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0700 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0711 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0710 As System.Windows.Forms.CheckBox
    Friend WithEvents Pic_gm0700 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0707 As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0706 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0705 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0704 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0703 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0702 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0701 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0700 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GridofGPow0 As VELNONIA.AEC_GRID
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Tab_P061 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help071 As System.Windows.Forms.Button
    Friend WithEvents Pnl_dm0701 As System.Windows.Forms.Panel
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm0717 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0716 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0715 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0714 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0713 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0712 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0711 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0710 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0731 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0730 As System.Windows.Forms.CheckBox
    Friend WithEvents Pic_gm0701 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0727 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0726 As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0725 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0724 As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0723 As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0722 As System.Windows.Forms.CheckBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0721 As System.Windows.Forms.CheckBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0720 As System.Windows.Forms.CheckBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GridofGPow1 As VELNONIA.AEC_GRID
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tssl1 As ToolStripStatusLabel
End Class
