<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabDos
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C005 = New System.Windows.Forms.TabControl()
        Me.Tab_P050 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0606 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0600 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0602 = New System.Windows.Forms.GroupBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Bt_Help060 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0601 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0600 = New System.Windows.Forms.Panel()
        Me.Btn_gm0602 = New System.Windows.Forms.Button()
        Me.Btn_gm0601 = New System.Windows.Forms.Button()
        Me.Cmb_gm0600 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0604 = New System.Windows.Forms.Button()
        Me.Btn_gm0603 = New System.Windows.Forms.Button()
        Me.Btn_gm0600 = New System.Windows.Forms.Button()
        Me.GridofDoso = New VELNONIA.AEC_GRID()
        Me.Txt_gm0606 = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Gpb_gm0604 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0606 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0605 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0602 = New System.Windows.Forms.Panel()
        Me.Txt_gm0600 = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Gpb_gm0600 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0604 = New System.Windows.Forms.Panel()
        Me.Txt_gm0608 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0603 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0602 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0604 = New System.Windows.Forms.RadioButton()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Opt_gm0603 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm0601 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0600 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0601 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0603 = New System.Windows.Forms.Panel()
        Me.Txt_gm0602 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0607 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0601 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0605 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Txt_gm0604 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Gpb_gm0603 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Gpb_gm0605 = New System.Windows.Forms.GroupBox()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C005.SuspendLayout()
        Me.Tab_P050.SuspendLayout()
        Me.Gpb_gm0606.SuspendLayout()
        Me.Gpb_gm0602.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Pnl_gm0601.SuspendLayout()
        Me.Pnl_gm0600.SuspendLayout()
        CType(Me.GridofDoso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0604.SuspendLayout()
        Me.Pnl_gm0602.SuspendLayout()
        Me.Gpb_gm0600.SuspendLayout()
        Me.Pnl_gm0604.SuspendLayout()
        Me.Pnl_gm0603.SuspendLayout()
        Me.Gpb_gm0601.SuspendLayout()
        Me.Gpb_gm0603.SuspendLayout()
        Me.Gpb_gm0605.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.Tab_P050)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(56, 51)
        Me.Tab_C005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 17
        '
        'Tab_P050
        '
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0606)
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0602)
        Me.Tab_P050.Controls.Add(Me.Bt_Help060)
        Me.Tab_P050.Controls.Add(Me.GroupBox1)
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0604)
        Me.Tab_P050.Controls.Add(Me.Pnl_gm0602)
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0600)
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0601)
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0603)
        Me.Tab_P050.Controls.Add(Me.Gpb_gm0605)
        Me.Tab_P050.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P050.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P050.Name = "Tab_P050"
        Me.Tab_P050.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P050.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P050.TabIndex = 0
        Me.Tab_P050.Text = "土質条件"
        Me.Tab_P050.UseVisualStyleBackColor = True
        '
        'Gpb_gm0606
        '
        Me.Gpb_gm0606.Controls.Add(Me.Chk_gm0600)
        Me.Gpb_gm0606.Location = New System.Drawing.Point(696, 330)
        Me.Gpb_gm0606.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0606.Name = "Gpb_gm0606"
        Me.Gpb_gm0606.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0606.Size = New System.Drawing.Size(232, 45)
        Me.Gpb_gm0606.TabIndex = 21
        Me.Gpb_gm0606.TabStop = False
        Me.Gpb_gm0606.Text = "Kh値・横抵抗定数(kc,ks)"
        '
        'Chk_gm0600
        '
        Me.Chk_gm0600.AutoSize = True
        Me.Chk_gm0600.Location = New System.Drawing.Point(8, 18)
        Me.Chk_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0600.Name = "Chk_gm0600"
        Me.Chk_gm0600.Size = New System.Drawing.Size(215, 19)
        Me.Chk_gm0600.TabIndex = 0
        Me.Chk_gm0600.Text = "計算値または入力値を３/４する"
        Me.Chk_gm0600.UseVisualStyleBackColor = True
        '
        'Gpb_gm0602
        '
        Me.Gpb_gm0602.Controls.Add(Me.Label124)
        Me.Gpb_gm0602.Controls.Add(Me.Label125)
        Me.Gpb_gm0602.Controls.Add(Me.Label126)
        Me.Gpb_gm0602.Controls.Add(Me.Label127)
        Me.Gpb_gm0602.Controls.Add(Me.Label128)
        Me.Gpb_gm0602.ForeColor = System.Drawing.Color.Green
        Me.Gpb_gm0602.Location = New System.Drawing.Point(696, 30)
        Me.Gpb_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0602.Name = "Gpb_gm0602"
        Me.Gpb_gm0602.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0602.Size = New System.Drawing.Size(232, 125)
        Me.Gpb_gm0602.TabIndex = 3
        Me.Gpb_gm0602.TabStop = False
        Me.Gpb_gm0602.Text = "周面の考え方"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(13, 98)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(135, 15)
        Me.Label124.TabIndex = 4
        Me.Label124.Text = "支持地盤：支持地盤"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(13, 79)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(96, 15)
        Me.Label125.TabIndex = 3
        Me.Label125.Text = "×：考慮しない"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(13, 60)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(84, 15)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "○：考慮する"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(13, 41)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(159, 15)
        Me.Label127.TabIndex = 1
        Me.Label127.Text = "負：負の周面摩擦の検討"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(13, 22)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(117, 15)
        Me.Label128.TabIndex = 0
        Me.Label128.Text = "支：支持力の検討"
        '
        'Bt_Help060
        '
        Me.Bt_Help060.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help060.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help060.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help060.Name = "Bt_Help060"
        Me.Bt_Help060.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help060.TabIndex = 20
        Me.Bt_Help060.Text = "ヘルプ"
        Me.Bt_Help060.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Pnl_gm0601)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(675, 409)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Pnl_gm0601
        '
        Me.Pnl_gm0601.Controls.Add(Me.Pnl_gm0600)
        Me.Pnl_gm0601.Controls.Add(Me.GridofDoso)
        Me.Pnl_gm0601.Controls.Add(Me.Txt_gm0606)
        Me.Pnl_gm0601.Controls.Add(Me.Label141)
        Me.Pnl_gm0601.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0601.Location = New System.Drawing.Point(5, 12)
        Me.Pnl_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0601.Name = "Pnl_gm0601"
        Me.Pnl_gm0601.Size = New System.Drawing.Size(665, 390)
        Me.Pnl_gm0601.TabIndex = 0
        '
        'Pnl_gm0600
        '
        Me.Pnl_gm0600.Controls.Add(Me.Btn_gm0602)
        Me.Pnl_gm0600.Controls.Add(Me.Btn_gm0601)
        Me.Pnl_gm0600.Controls.Add(Me.Cmb_gm0600)
        Me.Pnl_gm0600.Controls.Add(Me.Btn_gm0604)
        Me.Pnl_gm0600.Controls.Add(Me.Btn_gm0603)
        Me.Pnl_gm0600.Controls.Add(Me.Btn_gm0600)
        Me.Pnl_gm0600.Location = New System.Drawing.Point(3, 0)
        Me.Pnl_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0600.Name = "Pnl_gm0600"
        Me.Pnl_gm0600.Size = New System.Drawing.Size(415, 29)
        Me.Pnl_gm0600.TabIndex = 63
        '
        'Btn_gm0602
        '
        Me.Btn_gm0602.Location = New System.Drawing.Point(178, 1)
        Me.Btn_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0602.Name = "Btn_gm0602"
        Me.Btn_gm0602.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0602.TabIndex = 3
        Me.Btn_gm0602.Text = ">"
        Me.Btn_gm0602.UseVisualStyleBackColor = True
        '
        'Btn_gm0601
        '
        Me.Btn_gm0601.Location = New System.Drawing.Point(118, 1)
        Me.Btn_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0601.Name = "Btn_gm0601"
        Me.Btn_gm0601.Size = New System.Drawing.Size(60, 25)
        Me.Btn_gm0601.TabIndex = 2
        Me.Btn_gm0601.Text = "<"
        Me.Btn_gm0601.UseVisualStyleBackColor = True
        '
        'Cmb_gm0600
        '
        Me.Cmb_gm0600.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0600.FormattingEnabled = True
        Me.Cmb_gm0600.Location = New System.Drawing.Point(1, 2)
        Me.Cmb_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0600.Name = "Cmb_gm0600"
        Me.Cmb_gm0600.Size = New System.Drawing.Size(115, 23)
        Me.Cmb_gm0600.TabIndex = 0
        '
        'Btn_gm0604
        '
        Me.Btn_gm0604.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0604.Location = New System.Drawing.Point(239, 1)
        Me.Btn_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0604.Name = "Btn_gm0604"
        Me.Btn_gm0604.Size = New System.Drawing.Size(175, 25)
        Me.Btn_gm0604.TabIndex = 5
        Me.Btn_gm0604.Text = "法線直角方向一括コピー"
        Me.Btn_gm0604.UseVisualStyleBackColor = True
        '
        'Btn_gm0603
        '
        Me.Btn_gm0603.Location = New System.Drawing.Point(244, 1)
        Me.Btn_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0603.Name = "Btn_gm0603"
        Me.Btn_gm0603.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0603.TabIndex = 4
        Me.Btn_gm0603.Text = ">>"
        Me.Btn_gm0603.UseVisualStyleBackColor = True
        '
        'Btn_gm0600
        '
        Me.Btn_gm0600.Location = New System.Drawing.Point(144, 1)
        Me.Btn_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0600.Name = "Btn_gm0600"
        Me.Btn_gm0600.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0600.TabIndex = 1
        Me.Btn_gm0600.Text = "<<"
        Me.Btn_gm0600.UseVisualStyleBackColor = True
        '
        'GridofDoso
        '
        Me.GridofDoso.AEC_Cell_Col_Flg = True
        Me.GridofDoso.AEC_Cell_EditFlg = True
        Me.GridofDoso.AEC_Cell_MAX_Value = 0.0R
        Me.GridofDoso.AEC_Cell_MIN_Value = 0.0R
        Me.GridofDoso.AEC_Cell_TxtEditFlg = True
        Me.GridofDoso.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDoso.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDoso.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDoso.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofDoso.AEC_EnterFlg = False
        Me.GridofDoso.AEC_GridName = ""
        Me.GridofDoso.AEC_Gyo_CFlg = False
        Me.GridofDoso.AEC_Gyo_Nmax = 0
        Me.GridofDoso.AEC_HelpMsgCtl = Nothing
        Me.GridofDoso.AEC_HelpMsgFlag = False
        Me.GridofDoso.Aec_Img_Click_Flg = True
        Me.GridofDoso.AEC_Img_Enb_Change = 0
        Me.GridofDoso.AEC_KeyCmdDelFlg = False
        Me.GridofDoso.AEC_LeaveEv_Flg = 0
        Me.GridofDoso.AEC_LineMenuFlag = False
        Me.GridofDoso.AEC_LineNoFlag = False
        Me.GridofDoso.AEC_RowCount = 0
        Me.GridofDoso.AEC_SelectCellColor_Flg = False
        Me.GridofDoso.AllowUserToAddRows = False
        Me.GridofDoso.AllowUserToDeleteRows = False
        Me.GridofDoso.AllowUserToResizeColumns = False
        Me.GridofDoso.AllowUserToResizeRows = False
        Me.GridofDoso.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofDoso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDoso.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofDoso.Location = New System.Drawing.Point(3, 29)
        Me.GridofDoso.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDoso.Name = "GridofDoso"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofDoso.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDoso.RowTemplate.Height = 18
        Me.GridofDoso.ShowCellToolTips = False
        Me.GridofDoso.Size = New System.Drawing.Size(656, 359)
        Me.GridofDoso.StandardTab = True
        Me.GridofDoso.TabIndex = 7
        '
        'Txt_gm0606
        '
        Me.Txt_gm0606.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0606.Location = New System.Drawing.Point(544, 2)
        Me.Txt_gm0606.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0606.Name = "Txt_gm0606"
        Me.Txt_gm0606.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0606.TabIndex = 6
        Me.Txt_gm0606.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label141.Location = New System.Drawing.Point(422, 5)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(118, 15)
        Me.Label141.TabIndex = 62
        Me.Label141.Text = "粘着力基準高(m)"
        '
        'Gpb_gm0604
        '
        Me.Gpb_gm0604.Controls.Add(Me.Opt_gm0606)
        Me.Gpb_gm0604.Controls.Add(Me.Opt_gm0605)
        Me.Gpb_gm0604.Location = New System.Drawing.Point(696, 381)
        Me.Gpb_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0604.Name = "Gpb_gm0604"
        Me.Gpb_gm0604.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0604.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm0604.TabIndex = 5
        Me.Gpb_gm0604.TabStop = False
        Me.Gpb_gm0604.Text = "N値の桁丸め"
        '
        'Opt_gm0606
        '
        Me.Opt_gm0606.AutoSize = True
        Me.Opt_gm0606.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0606.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0606.Name = "Opt_gm0606"
        Me.Opt_gm0606.Size = New System.Drawing.Size(61, 19)
        Me.Opt_gm0606.TabIndex = 3
        Me.Opt_gm0606.TabStop = True
        Me.Opt_gm0606.Text = "しない"
        Me.Opt_gm0606.UseVisualStyleBackColor = True
        '
        'Opt_gm0605
        '
        Me.Opt_gm0605.AutoSize = True
        Me.Opt_gm0605.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0605.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0605.Name = "Opt_gm0605"
        Me.Opt_gm0605.Size = New System.Drawing.Size(49, 19)
        Me.Opt_gm0605.TabIndex = 2
        Me.Opt_gm0605.TabStop = True
        Me.Opt_gm0605.Text = "する"
        Me.Opt_gm0605.UseVisualStyleBackColor = True
        '
        'Pnl_gm0602
        '
        Me.Pnl_gm0602.Controls.Add(Me.Txt_gm0600)
        Me.Pnl_gm0602.Controls.Add(Me.Label137)
        Me.Pnl_gm0602.Controls.Add(Me.Label138)
        Me.Pnl_gm0602.Location = New System.Drawing.Point(696, 461)
        Me.Pnl_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0602.Name = "Pnl_gm0602"
        Me.Pnl_gm0602.Size = New System.Drawing.Size(232, 62)
        Me.Pnl_gm0602.TabIndex = 6
        '
        'Txt_gm0600
        '
        Me.Txt_gm0600.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0600.Location = New System.Drawing.Point(128, 35)
        Me.Txt_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0600.Name = "Txt_gm0600"
        Me.Txt_gm0600.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0600.TabIndex = 49
        Me.Txt_gm0600.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(111, 14)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(9, 12)
        Me.Label137.TabIndex = 53
        Me.Label137.Text = "2"
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(3, 1)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(203, 48)
        Me.Label138.TabIndex = 52
        Me.Label138.Text = "粘性土qu→N値計算時に使用する式[qu(N/mm  )=N/X]の分母の値(X)"
        '
        'Gpb_gm0600
        '
        Me.Gpb_gm0600.Controls.Add(Me.Pnl_gm0604)
        Me.Gpb_gm0600.Controls.Add(Me.Opt_gm0602)
        Me.Gpb_gm0600.Controls.Add(Me.Opt_gm0604)
        Me.Gpb_gm0600.Controls.Add(Me.Label140)
        Me.Gpb_gm0600.Controls.Add(Me.Label139)
        Me.Gpb_gm0600.Controls.Add(Me.Opt_gm0603)
        Me.Gpb_gm0600.Controls.Add(Me.Txt_gm0601)
        Me.Gpb_gm0600.Controls.Add(Me.Opt_gm0600)
        Me.Gpb_gm0600.Controls.Add(Me.Opt_gm0601)
        Me.Gpb_gm0600.Controls.Add(Me.Pnl_gm0603)
        Me.Gpb_gm0600.Location = New System.Drawing.Point(13, 425)
        Me.Gpb_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0600.Name = "Gpb_gm0600"
        Me.Gpb_gm0600.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0600.Size = New System.Drawing.Size(402, 98)
        Me.Gpb_gm0600.TabIndex = 1
        Me.Gpb_gm0600.TabStop = False
        Me.Gpb_gm0600.Text = "C型地盤・S型地盤"
        '
        'Pnl_gm0604
        '
        Me.Pnl_gm0604.Controls.Add(Me.Txt_gm0608)
        Me.Pnl_gm0604.Controls.Add(Me.Txt_gm0603)
        Me.Pnl_gm0604.Location = New System.Drawing.Point(291, 43)
        Me.Pnl_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0604.Name = "Pnl_gm0604"
        Me.Pnl_gm0604.Size = New System.Drawing.Size(88, 54)
        Me.Pnl_gm0604.TabIndex = 8
        '
        'Txt_gm0608
        '
        Me.Txt_gm0608.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0608.Location = New System.Drawing.Point(3, 26)
        Me.Txt_gm0608.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0608.Name = "Txt_gm0608"
        Me.Txt_gm0608.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0608.TabIndex = 56
        '
        'Txt_gm0603
        '
        Me.Txt_gm0603.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0603.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0603.Name = "Txt_gm0603"
        Me.Txt_gm0603.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0603.TabIndex = 6
        '
        'Opt_gm0602
        '
        Me.Opt_gm0602.AutoSize = True
        Me.Opt_gm0602.Location = New System.Drawing.Point(30, 44)
        Me.Opt_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0602.Name = "Opt_gm0602"
        Me.Opt_gm0602.Size = New System.Drawing.Size(157, 19)
        Me.Opt_gm0602.TabIndex = 2
        Me.Opt_gm0602.TabStop = True
        Me.Opt_gm0602.Text = "N値の増加率より計算"
        Me.Opt_gm0602.UseVisualStyleBackColor = True
        '
        'Opt_gm0604
        '
        Me.Opt_gm0604.AutoSize = True
        Me.Opt_gm0604.Location = New System.Drawing.Point(30, 69)
        Me.Opt_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0604.Name = "Opt_gm0604"
        Me.Opt_gm0604.Size = New System.Drawing.Size(236, 19)
        Me.Opt_gm0604.TabIndex = 57
        Me.Opt_gm0604.TabStop = True
        Me.Opt_gm0604.Text = "N値の増加率による相関式より計算"
        Me.Opt_gm0604.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label140.Location = New System.Drawing.Point(246, 16)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(23, 10)
        Me.Label140.TabIndex = 55
        Me.Label140.Text = "3.5"
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(172, 17)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(23, 10)
        Me.Label139.TabIndex = 54
        Me.Label139.Text = "2.5"
        '
        'Opt_gm0603
        '
        Me.Opt_gm0603.AutoSize = True
        Me.Opt_gm0603.Location = New System.Drawing.Point(32, 66)
        Me.Opt_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0603.Name = "Opt_gm0603"
        Me.Opt_gm0603.Size = New System.Drawing.Size(179, 19)
        Me.Opt_gm0603.TabIndex = 3
        Me.Opt_gm0603.TabStop = True
        Me.Opt_gm0603.Text = "N値による相関式より計算"
        Me.Opt_gm0603.UseVisualStyleBackColor = True
        '
        'Txt_gm0601
        '
        Me.Txt_gm0601.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0601.Location = New System.Drawing.Point(294, 18)
        Me.Txt_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0601.Name = "Txt_gm0601"
        Me.Txt_gm0601.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0601.TabIndex = 4
        '
        'Opt_gm0600
        '
        Me.Opt_gm0600.AutoSize = True
        Me.Opt_gm0600.Location = New System.Drawing.Point(30, 21)
        Me.Opt_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0600.Name = "Opt_gm0600"
        Me.Opt_gm0600.Size = New System.Drawing.Size(244, 19)
        Me.Opt_gm0600.TabIndex = 0
        Me.Opt_gm0600.TabStop = True
        Me.Opt_gm0600.Text = "直接入力(Kc：kN/m  , Ks：kN/m  )"
        Me.Opt_gm0600.UseVisualStyleBackColor = True
        '
        'Opt_gm0601
        '
        Me.Opt_gm0601.AutoSize = True
        Me.Opt_gm0601.Location = New System.Drawing.Point(30, 44)
        Me.Opt_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0601.Name = "Opt_gm0601"
        Me.Opt_gm0601.Size = New System.Drawing.Size(130, 19)
        Me.Opt_gm0601.TabIndex = 1
        Me.Opt_gm0601.TabStop = True
        Me.Opt_gm0601.Text = "平均N値より計算"
        Me.Opt_gm0601.UseVisualStyleBackColor = True
        '
        'Pnl_gm0603
        '
        Me.Pnl_gm0603.Controls.Add(Me.Txt_gm0602)
        Me.Pnl_gm0603.Controls.Add(Me.Txt_gm0607)
        Me.Pnl_gm0603.Location = New System.Drawing.Point(291, 43)
        Me.Pnl_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0603.Name = "Pnl_gm0603"
        Me.Pnl_gm0603.Size = New System.Drawing.Size(88, 54)
        Me.Pnl_gm0603.TabIndex = 7
        '
        'Txt_gm0602
        '
        Me.Txt_gm0602.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0602.Location = New System.Drawing.Point(3, 0)
        Me.Txt_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0602.Name = "Txt_gm0602"
        Me.Txt_gm0602.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0602.TabIndex = 5
        '
        'Txt_gm0607
        '
        Me.Txt_gm0607.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0607.Location = New System.Drawing.Point(3, 26)
        Me.Txt_gm0607.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0607.Name = "Txt_gm0607"
        Me.Txt_gm0607.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0607.TabIndex = 7
        '
        'Gpb_gm0601
        '
        Me.Gpb_gm0601.Controls.Add(Me.Txt_gm0605)
        Me.Gpb_gm0601.Controls.Add(Me.Label19)
        Me.Gpb_gm0601.Controls.Add(Me.Txt_gm0604)
        Me.Gpb_gm0601.Controls.Add(Me.Label20)
        Me.Gpb_gm0601.Location = New System.Drawing.Point(428, 425)
        Me.Gpb_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0601.Name = "Gpb_gm0601"
        Me.Gpb_gm0601.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0601.Size = New System.Drawing.Size(259, 98)
        Me.Gpb_gm0601.TabIndex = 2
        Me.Gpb_gm0601.TabStop = False
        Me.Gpb_gm0601.Text = "地盤反力係数の推定に用いる係数α （道路橋示方書）"
        '
        'Txt_gm0605
        '
        Me.Txt_gm0605.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0605.Location = New System.Drawing.Point(140, 60)
        Me.Txt_gm0605.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0605.Name = "Txt_gm0605"
        Me.Txt_gm0605.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0605.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 64)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 15)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "E0値→kh値"
        '
        'Txt_gm0604
        '
        Me.Txt_gm0604.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0604.Location = New System.Drawing.Point(140, 34)
        Me.Txt_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0604.Name = "Txt_gm0604"
        Me.Txt_gm0604.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0604.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(21, 38)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 15)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "N値→kh値"
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Label15)
        Me.Gpb_gm0603.Controls.Add(Me.Label264)
        Me.Gpb_gm0603.Controls.Add(Me.Label259)
        Me.Gpb_gm0603.Controls.Add(Me.Label263)
        Me.Gpb_gm0603.Controls.Add(Me.Label130)
        Me.Gpb_gm0603.Controls.Add(Me.Label131)
        Me.Gpb_gm0603.Controls.Add(Me.Label129)
        Me.Gpb_gm0603.Controls.Add(Me.Label132)
        Me.Gpb_gm0603.Controls.Add(Me.Label133)
        Me.Gpb_gm0603.Controls.Add(Me.Label134)
        Me.Gpb_gm0603.Controls.Add(Me.Label135)
        Me.Gpb_gm0603.Controls.Add(Me.Label136)
        Me.Gpb_gm0603.ForeColor = System.Drawing.Color.Blue
        Me.Gpb_gm0603.Location = New System.Drawing.Point(696, 155)
        Me.Gpb_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0603.Size = New System.Drawing.Size(232, 168)
        Me.Gpb_gm0603.TabIndex = 4
        Me.Gpb_gm0603.TabStop = False
        Me.Gpb_gm0603.Text = "Kh値の計算方法"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 121)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(170, 15)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "6：粘性土qu→N値→Kh値"
        '
        'Label264
        '
        Me.Label264.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label264.Location = New System.Drawing.Point(187, 138)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(43, 12)
        Me.Label264.TabIndex = 10
        Me.Label264.Text = "0.733"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(106, 141)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(84, 15)
        Me.Label259.TabIndex = 9
        Me.Label259.Text = "Kh = 3910N"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(14, 141)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(68, 15)
        Me.Label263.TabIndex = 8
        Me.Label263.Text = "7：相関式"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(115, 102)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(113, 15)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "（道路橋示方書）"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(14, 101)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(101, 15)
        Me.Label131.TabIndex = 6
        Me.Label131.Text = "5：E0値→Kh値"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(114, 82)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(113, 15)
        Me.Label129.TabIndex = 5
        Me.Label129.Text = "（道路橋示方書）"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(14, 82)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(95, 15)
        Me.Label132.TabIndex = 4
        Me.Label132.Text = "4：N値→Kh値"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(114, 62)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(80, 15)
        Me.Label133.TabIndex = 3
        Me.Label133.Text = "（横山の図）"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(14, 62)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(95, 15)
        Me.Label134.TabIndex = 2
        Me.Label134.Text = "3：N値→Kh値"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(14, 44)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(108, 15)
        Me.Label135.TabIndex = 1
        Me.Label135.Text = "2：Kh = 1500・N"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(14, 25)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(115, 15)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "1：Kh値直接入力"
        '
        'Gpb_gm0605
        '
        Me.Gpb_gm0605.Controls.Add(Me.Label309)
        Me.Gpb_gm0605.ForeColor = System.Drawing.Color.Red
        Me.Gpb_gm0605.Location = New System.Drawing.Point(696, 30)
        Me.Gpb_gm0605.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0605.Name = "Gpb_gm0605"
        Me.Gpb_gm0605.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0605.Size = New System.Drawing.Size(224, 114)
        Me.Gpb_gm0605.TabIndex = 5
        Me.Gpb_gm0605.TabStop = False
        Me.Gpb_gm0605.Text = "周面摩擦の設定における注意"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label309.Location = New System.Drawing.Point(7, 29)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(173, 60)
        Me.Label309.TabIndex = 0
        Me.Label309.Text = "※鋼矢板計算ver では支持力、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　負の周面摩擦の検討はでき" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　ませんが、杭先端位置の土" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　層には「支持地盤」を設定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　して下さい"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 671)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1100, 22)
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
        'tssl2
        '
        Me.tssl2.Name = "tssl2"
        Me.tssl2.Size = New System.Drawing.Size(961, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTabDos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 693)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C005)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabDos"
        Me.Text = "土質条件"
        Me.Tab_C005.ResumeLayout(False)
        Me.Tab_P050.ResumeLayout(False)
        Me.Gpb_gm0606.ResumeLayout(False)
        Me.Gpb_gm0606.PerformLayout()
        Me.Gpb_gm0602.ResumeLayout(False)
        Me.Gpb_gm0602.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Pnl_gm0601.ResumeLayout(False)
        Me.Pnl_gm0601.PerformLayout()
        Me.Pnl_gm0600.ResumeLayout(False)
        CType(Me.GridofDoso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0604.ResumeLayout(False)
        Me.Gpb_gm0604.PerformLayout()
        Me.Pnl_gm0602.ResumeLayout(False)
        Me.Pnl_gm0602.PerformLayout()
        Me.Gpb_gm0600.ResumeLayout(False)
        Me.Gpb_gm0600.PerformLayout()
        Me.Pnl_gm0604.ResumeLayout(False)
        Me.Pnl_gm0604.PerformLayout()
        Me.Pnl_gm0603.ResumeLayout(False)
        Me.Pnl_gm0603.PerformLayout()
        Me.Gpb_gm0601.ResumeLayout(False)
        Me.Gpb_gm0601.PerformLayout()
        Me.Gpb_gm0603.ResumeLayout(False)
        Me.Gpb_gm0603.PerformLayout()
        Me.Gpb_gm0605.ResumeLayout(False)
        Me.Gpb_gm0605.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C005 As TabControl
    Friend WithEvents Tab_P050 As TabPage
    Friend WithEvents Gpb_gm0606 As GroupBox
    Friend WithEvents Chk_gm0600 As CheckBox
    Friend WithEvents Gpb_gm0602 As GroupBox
    Friend WithEvents Label124 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Bt_Help060 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Pnl_gm0601 As Panel
    Friend WithEvents Pnl_gm0600 As Panel
    Friend WithEvents Btn_gm0602 As Button
    Friend WithEvents Btn_gm0601 As Button
    Friend WithEvents Cmb_gm0600 As ComboBox
    Friend WithEvents Btn_gm0604 As Button
    Friend WithEvents Btn_gm0603 As Button
    Friend WithEvents Btn_gm0600 As Button
    Friend WithEvents GridofDoso As AEC_GRID
    Friend WithEvents Txt_gm0606 As TextBox
    Friend WithEvents Label141 As Label
    Friend WithEvents Gpb_gm0604 As GroupBox
    Friend WithEvents Opt_gm0606 As RadioButton
    Friend WithEvents Opt_gm0605 As RadioButton
    Friend WithEvents Pnl_gm0602 As Panel
    Friend WithEvents Txt_gm0600 As TextBox
    Friend WithEvents Label137 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Gpb_gm0600 As GroupBox
    Friend WithEvents Pnl_gm0604 As Panel
    Friend WithEvents Txt_gm0608 As TextBox
    Friend WithEvents Txt_gm0603 As TextBox
    Friend WithEvents Opt_gm0602 As RadioButton
    Friend WithEvents Opt_gm0604 As RadioButton
    Friend WithEvents Label140 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Opt_gm0603 As RadioButton
    Friend WithEvents Txt_gm0601 As TextBox
    Friend WithEvents Opt_gm0600 As RadioButton
    Friend WithEvents Opt_gm0601 As RadioButton
    Friend WithEvents Pnl_gm0603 As Panel
    Friend WithEvents Txt_gm0602 As TextBox
    Friend WithEvents Txt_gm0607 As TextBox
    Friend WithEvents Gpb_gm0601 As GroupBox
    Friend WithEvents Txt_gm0605 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Txt_gm0604 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Gpb_gm0603 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label264 As Label
    Friend WithEvents Label259 As Label
    Friend WithEvents Label263 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents Label135 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Gpb_gm0605 As GroupBox
    Friend WithEvents Label309 As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tssl1 As ToolStripStatusLabel
    Friend WithEvents tssl2 As ToolStripStatusLabel
End Class
