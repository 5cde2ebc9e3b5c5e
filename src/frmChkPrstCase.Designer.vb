<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChkPrstCase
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
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Pic_ChkPrst_KtnType = New System.Windows.Forms.PictureBox()
        Me.Pic_ChkPrst_Jbk = New System.Windows.Forms.PictureBox()
        Me.Grp_ChkPrst_Auto_Jbk = New System.Windows.Forms.GroupBox()
        Me.Btn_ChkPrst_JbkR = New System.Windows.Forms.Button()
        Me.Btn_ChkPrst_JbkL = New System.Windows.Forms.Button()
        Me.Cmb_ChkPrst_Jbk = New System.Windows.Forms.ComboBox()
        Me.GridofChkPrstJbk = New VELNONIA.AEC_GRID()
        Me.Grp_ChkPrst_Auto_Ctn = New System.Windows.Forms.GroupBox()
        Me.Grp_ChkPrst_Auto = New System.Windows.Forms.GroupBox()
        Me.GridofAutoList = New VELNONIA.AEC_GRID()
        Me.Grp_ChkPrst_Mnual = New System.Windows.Forms.GroupBox()
        Me.GridofMnalList = New VELNONIA.AEC_GRID()
        CType(Me.Pic_ChkPrst_KtnType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_ChkPrst_Jbk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_ChkPrst_Auto_Jbk.SuspendLayout()
        CType(Me.GridofChkPrstJbk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_ChkPrst_Auto_Ctn.SuspendLayout()
        Me.Grp_ChkPrst_Auto.SuspendLayout()
        CType(Me.GridofAutoList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_ChkPrst_Mnual.SuspendLayout()
        CType(Me.GridofMnalList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(870, 670)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(86, 32)
        Me.Btn_OK.TabIndex = 3
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Pic_ChkPrst_KtnType
        '
        Me.Pic_ChkPrst_KtnType.BackColor = System.Drawing.Color.Black
        Me.Pic_ChkPrst_KtnType.Location = New System.Drawing.Point(15, 24)
        Me.Pic_ChkPrst_KtnType.Name = "Pic_ChkPrst_KtnType"
        Me.Pic_ChkPrst_KtnType.Size = New System.Drawing.Size(245, 169)
        Me.Pic_ChkPrst_KtnType.TabIndex = 6
        Me.Pic_ChkPrst_KtnType.TabStop = False
        '
        'Pic_ChkPrst_Jbk
        '
        Me.Pic_ChkPrst_Jbk.BackColor = System.Drawing.Color.Black
        Me.Pic_ChkPrst_Jbk.Location = New System.Drawing.Point(22, 81)
        Me.Pic_ChkPrst_Jbk.Name = "Pic_ChkPrst_Jbk"
        Me.Pic_ChkPrst_Jbk.Size = New System.Drawing.Size(360, 207)
        Me.Pic_ChkPrst_Jbk.TabIndex = 7
        Me.Pic_ChkPrst_Jbk.TabStop = False
        '
        'Grp_ChkPrst_Auto_Jbk
        '
        Me.Grp_ChkPrst_Auto_Jbk.Controls.Add(Me.Btn_ChkPrst_JbkR)
        Me.Grp_ChkPrst_Auto_Jbk.Controls.Add(Me.Btn_ChkPrst_JbkL)
        Me.Grp_ChkPrst_Auto_Jbk.Controls.Add(Me.Cmb_ChkPrst_Jbk)
        Me.Grp_ChkPrst_Auto_Jbk.Controls.Add(Me.GridofChkPrstJbk)
        Me.Grp_ChkPrst_Auto_Jbk.Controls.Add(Me.Pic_ChkPrst_Jbk)
        Me.Grp_ChkPrst_Auto_Jbk.Location = New System.Drawing.Point(22, 171)
        Me.Grp_ChkPrst_Auto_Jbk.Name = "Grp_ChkPrst_Auto_Jbk"
        Me.Grp_ChkPrst_Auto_Jbk.Size = New System.Drawing.Size(633, 307)
        Me.Grp_ChkPrst_Auto_Jbk.TabIndex = 12
        Me.Grp_ChkPrst_Auto_Jbk.TabStop = False
        Me.Grp_ChkPrst_Auto_Jbk.Text = "上部工座標"
        '
        'Btn_ChkPrst_JbkR
        '
        Me.Btn_ChkPrst_JbkR.Location = New System.Drawing.Point(208, 37)
        Me.Btn_ChkPrst_JbkR.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_ChkPrst_JbkR.Name = "Btn_ChkPrst_JbkR"
        Me.Btn_ChkPrst_JbkR.Size = New System.Drawing.Size(60, 25)
        Me.Btn_ChkPrst_JbkR.TabIndex = 14
        Me.Btn_ChkPrst_JbkR.Text = ">"
        Me.Btn_ChkPrst_JbkR.UseVisualStyleBackColor = True
        '
        'Btn_ChkPrst_JbkL
        '
        Me.Btn_ChkPrst_JbkL.Location = New System.Drawing.Point(148, 37)
        Me.Btn_ChkPrst_JbkL.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_ChkPrst_JbkL.Name = "Btn_ChkPrst_JbkL"
        Me.Btn_ChkPrst_JbkL.Size = New System.Drawing.Size(60, 25)
        Me.Btn_ChkPrst_JbkL.TabIndex = 13
        Me.Btn_ChkPrst_JbkL.Text = "<"
        Me.Btn_ChkPrst_JbkL.UseVisualStyleBackColor = True
        '
        'Cmb_ChkPrst_Jbk
        '
        Me.Cmb_ChkPrst_Jbk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_ChkPrst_Jbk.FormattingEnabled = True
        Me.Cmb_ChkPrst_Jbk.Location = New System.Drawing.Point(31, 38)
        Me.Cmb_ChkPrst_Jbk.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_ChkPrst_Jbk.Name = "Cmb_ChkPrst_Jbk"
        Me.Cmb_ChkPrst_Jbk.Size = New System.Drawing.Size(115, 23)
        Me.Cmb_ChkPrst_Jbk.TabIndex = 12
        '
        'GridofChkPrstJbk
        '
        Me.GridofChkPrstJbk.AEC_Cell_Col_Flg = True
        Me.GridofChkPrstJbk.AEC_Cell_EditFlg = True
        Me.GridofChkPrstJbk.AEC_Cell_MAX_Value = 0.0R
        Me.GridofChkPrstJbk.AEC_Cell_MIN_Value = 0.0R
        Me.GridofChkPrstJbk.AEC_Cell_TxtEditFlg = True
        Me.GridofChkPrstJbk.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofChkPrstJbk.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofChkPrstJbk.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofChkPrstJbk.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofChkPrstJbk.AEC_EnterFlg = False
        Me.GridofChkPrstJbk.AEC_GridName = ""
        Me.GridofChkPrstJbk.AEC_Gyo_CFlg = False
        Me.GridofChkPrstJbk.AEC_Gyo_Nmax = 0
        Me.GridofChkPrstJbk.AEC_HelpMsgCtl = Nothing
        Me.GridofChkPrstJbk.AEC_HelpMsgFlag = False
        Me.GridofChkPrstJbk.Aec_Img_Click_Flg = True
        Me.GridofChkPrstJbk.AEC_Img_Enb_Change = 0
        Me.GridofChkPrstJbk.AEC_KeyCmdDelFlg = False
        Me.GridofChkPrstJbk.AEC_LeaveEv_Flg = 0
        Me.GridofChkPrstJbk.AEC_LineMenuFlag = False
        Me.GridofChkPrstJbk.AEC_LineNoFlag = False
        Me.GridofChkPrstJbk.AEC_RowCount = 0
        Me.GridofChkPrstJbk.AEC_SelectCellColor_Flg = False
        Me.GridofChkPrstJbk.AllowUserToAddRows = False
        Me.GridofChkPrstJbk.AllowUserToDeleteRows = False
        Me.GridofChkPrstJbk.AllowUserToResizeColumns = False
        Me.GridofChkPrstJbk.AllowUserToResizeRows = False
        Me.GridofChkPrstJbk.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofChkPrstJbk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofChkPrstJbk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofChkPrstJbk.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofChkPrstJbk.Location = New System.Drawing.Point(399, 22)
        Me.GridofChkPrstJbk.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofChkPrstJbk.Name = "GridofChkPrstJbk"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofChkPrstJbk.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofChkPrstJbk.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofChkPrstJbk.RowTemplate.Height = 18
        Me.GridofChkPrstJbk.ShowCellToolTips = False
        Me.GridofChkPrstJbk.Size = New System.Drawing.Size(215, 266)
        Me.GridofChkPrstJbk.TabIndex = 11
        '
        'Grp_ChkPrst_Auto_Ctn
        '
        Me.Grp_ChkPrst_Auto_Ctn.Controls.Add(Me.Pic_ChkPrst_KtnType)
        Me.Grp_ChkPrst_Auto_Ctn.Location = New System.Drawing.Point(667, 171)
        Me.Grp_ChkPrst_Auto_Ctn.Name = "Grp_ChkPrst_Auto_Ctn"
        Me.Grp_ChkPrst_Auto_Ctn.Size = New System.Drawing.Size(272, 208)
        Me.Grp_ChkPrst_Auto_Ctn.TabIndex = 13
        Me.Grp_ChkPrst_Auto_Ctn.TabStop = False
        Me.Grp_ChkPrst_Auto_Ctn.Text = "カーテン版の形状図"
        '
        'Grp_ChkPrst_Auto
        '
        Me.Grp_ChkPrst_Auto.Controls.Add(Me.GridofAutoList)
        Me.Grp_ChkPrst_Auto.Controls.Add(Me.Grp_ChkPrst_Auto_Ctn)
        Me.Grp_ChkPrst_Auto.Controls.Add(Me.Grp_ChkPrst_Auto_Jbk)
        Me.Grp_ChkPrst_Auto.Location = New System.Drawing.Point(12, 174)
        Me.Grp_ChkPrst_Auto.Name = "Grp_ChkPrst_Auto"
        Me.Grp_ChkPrst_Auto.Size = New System.Drawing.Size(962, 490)
        Me.Grp_ChkPrst_Auto.TabIndex = 14
        Me.Grp_ChkPrst_Auto.TabStop = False
        Me.Grp_ChkPrst_Auto.Text = "自動調整"
        '
        'GridofAutoList
        '
        Me.GridofAutoList.AEC_Cell_Col_Flg = True
        Me.GridofAutoList.AEC_Cell_EditFlg = True
        Me.GridofAutoList.AEC_Cell_MAX_Value = 0.0R
        Me.GridofAutoList.AEC_Cell_MIN_Value = 0.0R
        Me.GridofAutoList.AEC_Cell_TxtEditFlg = True
        Me.GridofAutoList.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofAutoList.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofAutoList.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofAutoList.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofAutoList.AEC_EnterFlg = False
        Me.GridofAutoList.AEC_GridName = ""
        Me.GridofAutoList.AEC_Gyo_CFlg = False
        Me.GridofAutoList.AEC_Gyo_Nmax = 0
        Me.GridofAutoList.AEC_HelpMsgCtl = Nothing
        Me.GridofAutoList.AEC_HelpMsgFlag = False
        Me.GridofAutoList.Aec_Img_Click_Flg = True
        Me.GridofAutoList.AEC_Img_Enb_Change = 0
        Me.GridofAutoList.AEC_KeyCmdDelFlg = False
        Me.GridofAutoList.AEC_LeaveEv_Flg = 0
        Me.GridofAutoList.AEC_LineMenuFlag = False
        Me.GridofAutoList.AEC_LineNoFlag = False
        Me.GridofAutoList.AEC_RowCount = 0
        Me.GridofAutoList.AEC_SelectCellColor_Flg = False
        Me.GridofAutoList.AllowUserToAddRows = False
        Me.GridofAutoList.AllowUserToDeleteRows = False
        Me.GridofAutoList.AllowUserToResizeColumns = False
        Me.GridofAutoList.AllowUserToResizeRows = False
        Me.GridofAutoList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofAutoList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofAutoList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofAutoList.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofAutoList.Location = New System.Drawing.Point(22, 29)
        Me.GridofAutoList.Name = "GridofAutoList"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofAutoList.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofAutoList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofAutoList.RowTemplate.Height = 18
        Me.GridofAutoList.ShowCellToolTips = False
        Me.GridofAutoList.Size = New System.Drawing.Size(917, 109)
        Me.GridofAutoList.TabIndex = 1
        '
        'Grp_ChkPrst_Mnual
        '
        Me.Grp_ChkPrst_Mnual.Controls.Add(Me.GridofMnalList)
        Me.Grp_ChkPrst_Mnual.Location = New System.Drawing.Point(9, 12)
        Me.Grp_ChkPrst_Mnual.Name = "Grp_ChkPrst_Mnual"
        Me.Grp_ChkPrst_Mnual.Size = New System.Drawing.Size(965, 150)
        Me.Grp_ChkPrst_Mnual.TabIndex = 15
        Me.Grp_ChkPrst_Mnual.TabStop = False
        Me.Grp_ChkPrst_Mnual.Text = "パラメータ"
        '
        'GridofMnalList
        '
        Me.GridofMnalList.AEC_Cell_Col_Flg = True
        Me.GridofMnalList.AEC_Cell_EditFlg = True
        Me.GridofMnalList.AEC_Cell_MAX_Value = 0.0R
        Me.GridofMnalList.AEC_Cell_MIN_Value = 0.0R
        Me.GridofMnalList.AEC_Cell_TxtEditFlg = True
        Me.GridofMnalList.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofMnalList.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofMnalList.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofMnalList.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofMnalList.AEC_EnterFlg = False
        Me.GridofMnalList.AEC_GridName = ""
        Me.GridofMnalList.AEC_Gyo_CFlg = False
        Me.GridofMnalList.AEC_Gyo_Nmax = 0
        Me.GridofMnalList.AEC_HelpMsgCtl = Nothing
        Me.GridofMnalList.AEC_HelpMsgFlag = False
        Me.GridofMnalList.Aec_Img_Click_Flg = True
        Me.GridofMnalList.AEC_Img_Enb_Change = 0
        Me.GridofMnalList.AEC_KeyCmdDelFlg = False
        Me.GridofMnalList.AEC_LeaveEv_Flg = 0
        Me.GridofMnalList.AEC_LineMenuFlag = False
        Me.GridofMnalList.AEC_LineNoFlag = False
        Me.GridofMnalList.AEC_RowCount = 0
        Me.GridofMnalList.AEC_SelectCellColor_Flg = False
        Me.GridofMnalList.AllowUserToAddRows = False
        Me.GridofMnalList.AllowUserToDeleteRows = False
        Me.GridofMnalList.AllowUserToResizeColumns = False
        Me.GridofMnalList.AllowUserToResizeRows = False
        Me.GridofMnalList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofMnalList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofMnalList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofMnalList.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofMnalList.Location = New System.Drawing.Point(25, 28)
        Me.GridofMnalList.Name = "GridofMnalList"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofMnalList.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofMnalList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofMnalList.RowTemplate.Height = 18
        Me.GridofMnalList.ShowCellToolTips = False
        Me.GridofMnalList.Size = New System.Drawing.Size(590, 105)
        Me.GridofMnalList.TabIndex = 0
        '
        'frmChkPrstCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(984, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.Grp_ChkPrst_Mnual)
        Me.Controls.Add(Me.Grp_ChkPrst_Auto)
        Me.Controls.Add(Me.Btn_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmChkPrstCase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入力条件チェック"
        CType(Me.Pic_ChkPrst_KtnType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_ChkPrst_Jbk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_ChkPrst_Auto_Jbk.ResumeLayout(False)
        CType(Me.GridofChkPrstJbk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_ChkPrst_Auto_Ctn.ResumeLayout(False)
        Me.Grp_ChkPrst_Auto.ResumeLayout(False)
        CType(Me.GridofAutoList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_ChkPrst_Mnual.ResumeLayout(False)
        CType(Me.GridofMnalList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridofMnalList As AEC_GRID
    Friend WithEvents GridofAutoList As AEC_GRID
    Friend WithEvents Btn_OK As Button
    Friend WithEvents Pic_ChkPrst_KtnType As PictureBox
    Friend WithEvents Pic_ChkPrst_Jbk As PictureBox
    Friend WithEvents GridofChkPrstJbk As AEC_GRID
    Friend WithEvents Grp_ChkPrst_Auto_Jbk As GroupBox
    Friend WithEvents Btn_ChkPrst_JbkR As Button
    Friend WithEvents Btn_ChkPrst_JbkL As Button
    Friend WithEvents Cmb_ChkPrst_Jbk As ComboBox
    Friend WithEvents Grp_ChkPrst_Auto_Ctn As GroupBox
    Friend WithEvents Grp_ChkPrst_Auto As GroupBox
    Friend WithEvents Grp_ChkPrst_Mnual As GroupBox
End Class
