Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: プロシージャ 'InitializeComponent' の変更には、Windows フォーム デザイナーが必要です。Windows フォーム デザイナーを使用して、それらを変更してください。  
    'コード エディターを使って編集しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ShapeContainer38.TabStop = False
        Me.Lin_CWg109.Name = "Lin_CWg109"
        Me.Lin_CWg109.X1 = 0
        Me.Lin_CWg109.X2 = 200
        Me.Lin_CWg109.Y1 = 20
        Me.Lin_CWg109.Y2 = 0
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Lbl_cwg202)
        Me.Panel90.Controls.Add(Me.Lbl_cwg201)
        Me.Panel90.Controls.Add(Me.Lbl_cwg200)
        Me.Panel90.Controls.Add(Me.ShapeContainer40)
        Me.Panel90.Location = New System.Drawing.Point(344, 0)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(202, 23)
        Me.Panel90.TabIndex = 18
        '
        'Lbl_cwg202
        '
        Me.Lbl_cwg202.AutoSize = True
        Me.Lbl_cwg202.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg202.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg202.Name = "Lbl_cwg202"
        Me.Lbl_cwg202.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg202.TabIndex = 16
        Me.Lbl_cwg202.Text = "1.000"
        '
        'Lbl_cwg201
        '
        Me.Lbl_cwg201.AutoSize = True
        Me.Lbl_cwg201.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg201.Name = "Lbl_cwg201"
        Me.Lbl_cwg201.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg201.TabIndex = 15
        Me.Lbl_cwg201.Text = "≦"
        '
        'Lbl_cwg200
        '
        Me.Lbl_cwg200.AutoSize = True
        Me.Lbl_cwg200.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg200.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg200.Name = "Lbl_cwg200"
        Me.Lbl_cwg200.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg200.TabIndex = 14
        Me.Lbl_cwg200.Text = "*.***"
        '
        'ShapeContainer40
        '
        Me.ShapeContainer40.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer40.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer40.Name = "ShapeContainer40"
        Me.ShapeContainer40.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg207})
        Me.ShapeContainer40.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer40.TabIndex = 17
        Me.ShapeContainer40.TabStop = False
        '
        'Lin_CWg207
        '
        Me.Lin_CWg207.Name = "Lin_CWg207"
        Me.Lin_CWg207.X1 = 0
        Me.Lin_CWg207.X2 = 200
        Me.Lin_CWg207.Y1 = 20
        Me.Lin_CWg207.Y2 = 0
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Lbl_tit01)
        Me.Panel57.Location = New System.Drawing.Point(1, 44)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(49, 45)
        Me.Panel57.TabIndex = 13
        '
        'Lbl_tit01
        '
        Me.Lbl_tit01.Location = New System.Drawing.Point(4, 5)
        Me.Lbl_tit01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_tit01.Name = "Lbl_tit01"
        Me.Lbl_tit01.Size = New System.Drawing.Size(39, 31)
        Me.Lbl_tit01.TabIndex = 2
        Me.Lbl_tit01.Text = "使用限界"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label75)
        Me.Panel56.Location = New System.Drawing.Point(49, 278)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(95, 23)
        Me.Panel56.TabIndex = 11
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(20, 4)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(52, 15)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "塩化物"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label72)
        Me.Panel34.Location = New System.Drawing.Point(49, 66)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(95, 23)
        Me.Panel34.TabIndex = 10
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(17, 4)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 15)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "せん断"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label73)
        Me.Panel39.Location = New System.Drawing.Point(49, 44)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(95, 23)
        Me.Panel39.TabIndex = 9
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(1, 4)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(86, 15)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "曲げひび割れ"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label71)
        Me.Panel33.Location = New System.Drawing.Point(49, 22)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(95, 23)
        Me.Panel33.TabIndex = 8
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(17, 4)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(47, 15)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "せん断"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label70)
        Me.Panel27.Location = New System.Drawing.Point(49, 0)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(95, 23)
        Me.Panel27.TabIndex = 7
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(25, 4)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 15)
        Me.Label70.TabIndex = 2
        Me.Label70.Text = "曲げ"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Lbl_tit00)
        Me.Panel15.Location = New System.Drawing.Point(1, 0)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(49, 45)
        Me.Panel15.TabIndex = 6
        '
        'Lbl_tit00
        '
        Me.Lbl_tit00.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_tit00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_tit00.Name = "Lbl_tit00"
        Me.Lbl_tit00.Size = New System.Drawing.Size(39, 31)
        Me.Lbl_tit00.TabIndex = 2
        Me.Lbl_tit00.Text = "終局限界"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Lbl_cwg102)
        Me.Panel89.Controls.Add(Me.Lbl_cwg101)
        Me.Panel89.Controls.Add(Me.Lbl_cwg100)
        Me.Panel89.Controls.Add(Me.ShapeContainer36)
        Me.Panel89.Location = New System.Drawing.Point(143, 0)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(202, 23)
        Me.Panel89.TabIndex = 17
        '
        'Lbl_cwg102
        '
        Me.Lbl_cwg102.AutoSize = True
        Me.Lbl_cwg102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg102.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg102.Name = "Lbl_cwg102"
        Me.Lbl_cwg102.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg102.TabIndex = 13
        Me.Lbl_cwg102.Text = "1.000"
        '
        'Lbl_cwg101
        '
        Me.Lbl_cwg101.AutoSize = True
        Me.Lbl_cwg101.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg101.Name = "Lbl_cwg101"
        Me.Lbl_cwg101.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg101.TabIndex = 12
        Me.Lbl_cwg101.Text = "≦"
        '
        'Lbl_cwg100
        '
        Me.Lbl_cwg100.AutoSize = True
        Me.Lbl_cwg100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg100.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg100.Name = "Lbl_cwg100"
        Me.Lbl_cwg100.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg100.TabIndex = 11
        Me.Lbl_cwg100.Text = "*.***"
        '
        'ShapeContainer36
        '
        Me.ShapeContainer36.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer36.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer36.Name = "ShapeContainer36"
        Me.ShapeContainer36.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg107})
        Me.ShapeContainer36.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer36.TabIndex = 14
        Me.ShapeContainer36.TabStop = False
        '
        'Lin_CWg107
        '
        Me.Lin_CWg107.Name = "Lin_CWg107"
        Me.Lin_CWg107.X1 = 0
        Me.Lin_CWg107.X2 = 200
        Me.Lin_CWg107.Y1 = 20
        Me.Lin_CWg107.Y2 = 0
        '
        'Pnl_gm511
        '
        Me.Pnl_gm511.Controls.Add(Me.Panel103)
        Me.Pnl_gm511.Controls.Add(Me.Panel71)
        Me.Pnl_gm511.Controls.Add(Me.Panel102)
        Me.Pnl_gm511.Location = New System.Drawing.Point(160, 18)
        Me.Pnl_gm511.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm511.Name = "Pnl_gm511"
        Me.Pnl_gm511.Size = New System.Drawing.Size(416, 51)
        Me.Pnl_gm511.TabIndex = 33
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Cmb_Edt01)
        Me.Panel103.Controls.Add(Me.Label95)
        Me.Panel103.Location = New System.Drawing.Point(0, 25)
        Me.Panel103.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(201, 26)
        Me.Panel103.TabIndex = 19
        '
        'Cmb_Edt01
        '
        Me.Cmb_Edt01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt01.FormattingEnabled = True
        Me.Cmb_Edt01.Location = New System.Drawing.Point(117, 0)
        Me.Cmb_Edt01.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edt01.Name = "Cmb_Edt01"
        Me.Cmb_Edt01.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_Edt01.TabIndex = 3
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(33, 5)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(37, 15)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "海側"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Lbl_KJ501)
        Me.Panel71.Controls.Add(Me.GridofTKK02)
        Me.Panel71.Controls.Add(Me.GridofTKK01)
        Me.Panel71.Location = New System.Drawing.Point(0, 0)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(402, 26)
        Me.Panel71.TabIndex = 4
        '
        'Lbl_KJ501
        '
        Me.Lbl_KJ501.AutoSize = True
        Me.Lbl_KJ501.Location = New System.Drawing.Point(53, 5)
        Me.Lbl_KJ501.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ501.Name = "Lbl_KJ501"
        Me.Lbl_KJ501.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_KJ501.TabIndex = 2
        Me.Lbl_KJ501.Text = "検討条件"
        '
        'GridofTKK02
        '
        Me.GridofTKK02.AEC_Cell_Col_Flg = True
        Me.GridofTKK02.AEC_Cell_EditFlg = True
        Me.GridofTKK02.AEC_Cell_MAX_Value = 0
        Me.GridofTKK02.AEC_Cell_MIN_Value = 0
        Me.GridofTKK02.AEC_Cell_TxtEditFlg = True
        Me.GridofTKK02.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK02.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK02.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK02.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK02.AEC_EnterFlg = False
        Me.GridofTKK02.AEC_GridName = ""
        Me.GridofTKK02.AEC_Gyo_CFlg = False
        Me.GridofTKK02.AEC_Gyo_Nmax = 0
        Me.GridofTKK02.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK02.AEC_HelpMsgFlag = False
        Me.GridofTKK02.Aec_Img_Click_Flg = True
        Me.GridofTKK02.AEC_Img_Enb_Change = 0
        Me.GridofTKK02.AEC_KeyCmdDelFlg = False
        Me.GridofTKK02.AEC_LeaveEv_Flg = 0
        Me.GridofTKK02.AEC_LineMenuFlag = False
        Me.GridofTKK02.AEC_LineNoFlag = False
        Me.GridofTKK02.AEC_RowCount = 0
        Me.GridofTKK02.AEC_SelectCellColor_Flg = False
        Me.GridofTKK02.AllowUserToAddRows = False
        Me.GridofTKK02.AllowUserToDeleteRows = False
        Me.GridofTKK02.AllowUserToResizeColumns = False
        Me.GridofTKK02.AllowUserToResizeRows = False
        Me.GridofTKK02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofTKK02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK02.DefaultCellStyle = DataGridViewCellStyle22
        Me.GridofTKK02.Location = New System.Drawing.Point(313, -5)
        Me.GridofTKK02.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKK02.Name = "GridofTKK02"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK02.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridofTKK02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK02.RowTemplate.Height = 18
        Me.GridofTKK02.ShowCellToolTips = False
        Me.GridofTKK02.Size = New System.Drawing.Size(83, 25)
        Me.GridofTKK02.TabIndex = 6
        '
        'GridofTKK01
        '
        Me.GridofTKK01.AEC_Cell_Col_Flg = True
        Me.GridofTKK01.AEC_Cell_EditFlg = True
        Me.GridofTKK01.AEC_Cell_MAX_Value = 0
        Me.GridofTKK01.AEC_Cell_MIN_Value = 0
        Me.GridofTKK01.AEC_Cell_TxtEditFlg = True
        Me.GridofTKK01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK01.AEC_EnterFlg = False
        Me.GridofTKK01.AEC_GridName = ""
        Me.GridofTKK01.AEC_Gyo_CFlg = False
        Me.GridofTKK01.AEC_Gyo_Nmax = 0
        Me.GridofTKK01.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK01.AEC_HelpMsgFlag = False
        Me.GridofTKK01.Aec_Img_Click_Flg = True
        Me.GridofTKK01.AEC_Img_Enb_Change = 0
        Me.GridofTKK01.AEC_KeyCmdDelFlg = False
        Me.GridofTKK01.AEC_LeaveEv_Flg = 0
        Me.GridofTKK01.AEC_LineMenuFlag = False
        Me.GridofTKK01.AEC_LineNoFlag = False
        Me.GridofTKK01.AEC_RowCount = 0
        Me.GridofTKK01.AEC_SelectCellColor_Flg = False
        Me.GridofTKK01.AllowUserToAddRows = False
        Me.GridofTKK01.AllowUserToDeleteRows = False
        Me.GridofTKK01.AllowUserToResizeColumns = False
        Me.GridofTKK01.AllowUserToResizeRows = False
        Me.GridofTKK01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofTKK01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK01.DefaultCellStyle = DataGridViewCellStyle25
        Me.GridofTKK01.Location = New System.Drawing.Point(132, -5)
        Me.GridofTKK01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKK01.Name = "GridofTKK01"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK01.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.GridofTKK01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK01.RowTemplate.Height = 18
        Me.GridofTKK01.ShowCellToolTips = False
        Me.GridofTKK01.Size = New System.Drawing.Size(83, 25)
        Me.GridofTKK01.TabIndex = 5
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Cmb_Edt02)
        Me.Panel102.Controls.Add(Me.Label94)
        Me.Panel102.Location = New System.Drawing.Point(200, 25)
        Me.Panel102.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(202, 26)
        Me.Panel102.TabIndex = 20
        '
        'Cmb_Edt02
        '
        Me.Cmb_Edt02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt02.FormattingEnabled = True
        Me.Cmb_Edt02.Location = New System.Drawing.Point(119, 0)
        Me.Cmb_Edt02.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edt02.Name = "Cmb_Edt02"
        Me.Cmb_Edt02.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_Edt02.TabIndex = 4
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(33, 5)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(37, 15)
        Me.Label94.TabIndex = 2
        Me.Label94.Text = "陸側"
        '
        'Pnl_gm504
        '
        Me.Pnl_gm504.Controls.Add(Me.Panel111)
        Me.Pnl_gm504.Controls.Add(Me.Panel113)
        Me.Pnl_gm504.Controls.Add(Me.Panel117)
        Me.Pnl_gm504.Controls.Add(Me.Panel134)
        Me.Pnl_gm504.Controls.Add(Me.Panel140)
        Me.Pnl_gm504.Controls.Add(Me.Panel141)
        Me.Pnl_gm504.Location = New System.Drawing.Point(4, 221)
        Me.Pnl_gm504.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm504.Name = "Pnl_gm504"
        Me.Pnl_gm504.Size = New System.Drawing.Size(556, 144)
        Me.Pnl_gm504.TabIndex = 32
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label98)
        Me.Panel111.Location = New System.Drawing.Point(1, 90)
        Me.Panel111.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(143, 46)
        Me.Panel111.TabIndex = 32
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(27, 8)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(92, 31)
        Me.Label98.TabIndex = 2
        Me.Label98.Text = "コンクリートのせん断応力度"
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Label100)
        Me.Panel113.Location = New System.Drawing.Point(1, 45)
        Me.Panel113.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(143, 46)
        Me.Panel113.TabIndex = 31
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(27, 8)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(89, 31)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "鉄筋の　　　引張応力度"
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Lbl_cwk007)
        Me.Panel117.Controls.Add(Me.Lbl_cwk008)
        Me.Panel117.Controls.Add(Me.Lbl_cwk006)
        Me.Panel117.Controls.Add(Me.Label52)
        Me.Panel117.Controls.Add(Me.Label54)
        Me.Panel117.Location = New System.Drawing.Point(143, 90)
        Me.Panel117.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(402, 46)
        Me.Panel117.TabIndex = 23
        '
        'Lbl_cwk007
        '
        Me.Lbl_cwk007.AutoSize = True
        Me.Lbl_cwk007.Location = New System.Drawing.Point(171, 18)
        Me.Lbl_cwk007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk007.Name = "Lbl_cwk007"
        Me.Lbl_cwk007.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk007.TabIndex = 7
        Me.Lbl_cwk007.Text = "≦"
        '
        'Lbl_cwk008
        '
        Me.Lbl_cwk008.AutoSize = True
        Me.Lbl_cwk008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk008.Location = New System.Drawing.Point(285, 16)
        Me.Lbl_cwk008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk008.Name = "Lbl_cwk008"
        Me.Lbl_cwk008.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk008.TabIndex = 10
        Me.Lbl_cwk008.Text = "***.*"
        '
        'Lbl_cwk006
        '
        Me.Lbl_cwk006.AutoSize = True
        Me.Lbl_cwk006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk006.Location = New System.Drawing.Point(96, 16)
        Me.Lbl_cwk006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk006.Name = "Lbl_cwk006"
        Me.Lbl_cwk006.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk006.TabIndex = 9
        Me.Lbl_cwk006.Text = "***.*"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(236, 15)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 15)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "τa ="
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(55, 15)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(35, 15)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "τ ="
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Lbl_cwk004)
        Me.Panel134.Controls.Add(Me.Lbl_cwk005)
        Me.Panel134.Controls.Add(Me.Lbl_cwk003)
        Me.Panel134.Controls.Add(Me.Label18)
        Me.Panel134.Controls.Add(Me.Label23)
        Me.Panel134.Location = New System.Drawing.Point(143, 45)
        Me.Panel134.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(402, 46)
        Me.Panel134.TabIndex = 21
        '
        'Lbl_cwk004
        '
        Me.Lbl_cwk004.AutoSize = True
        Me.Lbl_cwk004.Location = New System.Drawing.Point(171, 16)
        Me.Lbl_cwk004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk004.Name = "Lbl_cwk004"
        Me.Lbl_cwk004.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk004.TabIndex = 7
        Me.Lbl_cwk004.Text = "≦"
        '
        'Lbl_cwk005
        '
        Me.Lbl_cwk005.AutoSize = True
        Me.Lbl_cwk005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk005.Location = New System.Drawing.Point(285, 15)
        Me.Lbl_cwk005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk005.Name = "Lbl_cwk005"
        Me.Lbl_cwk005.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk005.TabIndex = 10
        Me.Lbl_cwk005.Text = "***.*"
        '
        'Lbl_cwk003
        '
        Me.Lbl_cwk003.AutoSize = True
        Me.Lbl_cwk003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk003.Location = New System.Drawing.Point(96, 15)
        Me.Lbl_cwk003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk003.Name = "Lbl_cwk003"
        Me.Lbl_cwk003.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk003.TabIndex = 9
        Me.Lbl_cwk003.Text = "***.*"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(229, 14)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 15)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "σsa ="
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(48, 14)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 15)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "σs ="
        '
        'Panel140
        '
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.Label125)
        Me.Panel140.Location = New System.Drawing.Point(1, 0)
        Me.Panel140.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(143, 46)
        Me.Panel140.TabIndex = 6
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(27, 8)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(89, 31)
        Me.Label125.TabIndex = 2
        Me.Label125.Text = "コンクリートの圧縮応力度"
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Lbl_cwk001)
        Me.Panel141.Controls.Add(Me.Lbl_cwk002)
        Me.Panel141.Controls.Add(Me.Lbl_cwk000)
        Me.Panel141.Controls.Add(Me.Label6)
        Me.Panel141.Controls.Add(Me.Label130)
        Me.Panel141.Location = New System.Drawing.Point(143, 0)
        Me.Panel141.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(402, 46)
        Me.Panel141.TabIndex = 17
        '
        'Lbl_cwk001
        '
        Me.Lbl_cwk001.AutoSize = True
        Me.Lbl_cwk001.Location = New System.Drawing.Point(171, 16)
        Me.Lbl_cwk001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk001.Name = "Lbl_cwk001"
        Me.Lbl_cwk001.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk001.TabIndex = 2
        Me.Lbl_cwk001.Text = "≦"
        '
        'Lbl_cwk002
        '
        Me.Lbl_cwk002.AutoSize = True
        Me.Lbl_cwk002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk002.Location = New System.Drawing.Point(285, 15)
        Me.Lbl_cwk002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk002.Name = "Lbl_cwk002"
        Me.Lbl_cwk002.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk002.TabIndex = 5
        Me.Lbl_cwk002.Text = "***.*"
        '
        'Lbl_cwk000
        '
        Me.Lbl_cwk000.AutoSize = True
        Me.Lbl_cwk000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk000.Location = New System.Drawing.Point(96, 15)
        Me.Lbl_cwk000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk000.Name = "Lbl_cwk000"
        Me.Lbl_cwk000.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk000.TabIndex = 4
        Me.Lbl_cwk000.Text = "***.*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(229, 14)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "σca ="
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(48, 14)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(43, 15)
        Me.Label130.TabIndex = 2
        Me.Label130.Text = "σc ="
        '
        'Pnl_gm510
        '
        Me.Pnl_gm510.Controls.Add(Me.Panel109)
        Me.Pnl_gm510.Controls.Add(Me.Panel114)
        Me.Pnl_gm510.Location = New System.Drawing.Point(12, 369)
        Me.Pnl_gm510.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm510.Name = "Pnl_gm510"
        Me.Pnl_gm510.Size = New System.Drawing.Size(415, 51)
        Me.Pnl_gm510.TabIndex = 34
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Cmb_Edt00)
        Me.Panel109.Controls.Add(Me.GridofTKK00)
        Me.Panel109.Controls.Add(Me.Label102)
        Me.Panel109.Location = New System.Drawing.Point(0, 25)
        Me.Panel109.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(402, 26)
        Me.Panel109.TabIndex = 19
        '
        'Cmb_Edt00
        '
        Me.Cmb_Edt00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt00.FormattingEnabled = True
        Me.Cmb_Edt00.Location = New System.Drawing.Point(319, -1)
        Me.Cmb_Edt00.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edt00.Name = "Cmb_Edt00"
        Me.Cmb_Edt00.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_Edt00.TabIndex = 3
        '
        'GridofTKK00
        '
        Me.GridofTKK00.AEC_Cell_Col_Flg = True
        Me.GridofTKK00.AEC_Cell_EditFlg = True
        Me.GridofTKK00.AEC_Cell_MAX_Value = 0
        Me.GridofTKK00.AEC_Cell_MIN_Value = 0
        Me.GridofTKK00.AEC_Cell_TxtEditFlg = True
        Me.GridofTKK00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK00.AEC_EnterFlg = False
        Me.GridofTKK00.AEC_GridName = ""
        Me.GridofTKK00.AEC_Gyo_CFlg = False
        Me.GridofTKK00.AEC_Gyo_Nmax = 0
        Me.GridofTKK00.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK00.AEC_HelpMsgFlag = False
        Me.GridofTKK00.Aec_Img_Click_Flg = True
        Me.GridofTKK00.AEC_Img_Enb_Change = 0
        Me.GridofTKK00.AEC_KeyCmdDelFlg = False
        Me.GridofTKK00.AEC_LeaveEv_Flg = 0
        Me.GridofTKK00.AEC_LineMenuFlag = False
        Me.GridofTKK00.AEC_LineNoFlag = False
        Me.GridofTKK00.AEC_RowCount = 0
        Me.GridofTKK00.AEC_SelectCellColor_Flg = False
        Me.GridofTKK00.AllowUserToAddRows = False
        Me.GridofTKK00.AllowUserToDeleteRows = False
        Me.GridofTKK00.AllowUserToResizeColumns = False
        Me.GridofTKK00.AllowUserToResizeRows = False
        Me.GridofTKK00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridofTKK00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK00.DefaultCellStyle = DataGridViewCellStyle28
        Me.GridofTKK00.Location = New System.Drawing.Point(177, -1)
        Me.GridofTKK00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKK00.Name = "GridofTKK00"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK00.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.GridofTKK00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK00.RowTemplate.Height = 18
        Me.GridofTKK00.ShowCellToolTips = False
        Me.GridofTKK00.Size = New System.Drawing.Size(83, 25)
        Me.GridofTKK00.TabIndex = 4
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(115, 4)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(52, 15)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "鉄筋径"
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Lbl_KJ500)
        Me.Panel114.Location = New System.Drawing.Point(0, 0)
        Me.Panel114.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(402, 26)
        Me.Panel114.TabIndex = 4
        '
        'Lbl_KJ500
        '
        Me.Lbl_KJ500.AutoSize = True
        Me.Lbl_KJ500.Location = New System.Drawing.Point(53, 5)
        Me.Lbl_KJ500.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ500.Name = "Lbl_KJ500"
        Me.Lbl_KJ500.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_KJ500.TabIndex = 2
        Me.Lbl_KJ500.Text = "検討条件"
        '
        'Pnl_gm503
        '
        Me.Pnl_gm503.Controls.Add(Me.Panel25)
        Me.Pnl_gm503.Controls.Add(Me.Panel37)
        Me.Pnl_gm503.Controls.Add(Me.Panel61)
        Me.Pnl_gm503.Controls.Add(Me.Panel139)
        Me.Pnl_gm503.Controls.Add(Me.Panel138)
        Me.Pnl_gm503.Controls.Add(Me.Panel132)
        Me.Pnl_gm503.Controls.Add(Me.Panel136)
        Me.Pnl_gm503.Controls.Add(Me.Panel148)
        Me.Pnl_gm503.Controls.Add(Me.Panel149)
        Me.Pnl_gm503.Location = New System.Drawing.Point(7, 75)
        Me.Pnl_gm503.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm503.Name = "Pnl_gm503"
        Me.Pnl_gm503.Size = New System.Drawing.Size(556, 144)
        Me.Pnl_gm503.TabIndex = 31
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Lbl_cwk208)
        Me.Panel25.Controls.Add(Me.Label127)
        Me.Panel25.Controls.Add(Me.Lbl_cwk207)
        Me.Panel25.Controls.Add(Me.Lbl_cwk206)
        Me.Panel25.Controls.Add(Me.Label137)
        Me.Panel25.Location = New System.Drawing.Point(344, 90)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(202, 46)
        Me.Panel25.TabIndex = 35
        '
        'Lbl_cwk208
        '
        Me.Lbl_cwk208.AutoSize = True
        Me.Lbl_cwk208.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk208.Location = New System.Drawing.Point(140, 26)
        Me.Lbl_cwk208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk208.Name = "Lbl_cwk208"
        Me.Lbl_cwk208.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk208.TabIndex = 14
        Me.Lbl_cwk208.Text = "***.*"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(91, 25)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(42, 15)
        Me.Label127.TabIndex = 13
        Me.Label127.Text = "τa ="
        '
        'Lbl_cwk207
        '
        Me.Lbl_cwk207.AutoSize = True
        Me.Lbl_cwk207.Location = New System.Drawing.Point(47, 26)
        Me.Lbl_cwk207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk207.Name = "Lbl_cwk207"
        Me.Lbl_cwk207.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk207.TabIndex = 12
        Me.Lbl_cwk207.Text = "≦"
        '
        'Lbl_cwk206
        '
        Me.Lbl_cwk206.AutoSize = True
        Me.Lbl_cwk206.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk206.Location = New System.Drawing.Point(60, 5)
        Me.Lbl_cwk206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk206.Name = "Lbl_cwk206"
        Me.Lbl_cwk206.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk206.TabIndex = 11
        Me.Lbl_cwk206.Text = "***.*"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(19, 4)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(35, 15)
        Me.Label137.TabIndex = 10
        Me.Label137.Text = "τ ="
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl_cwk205)
        Me.Panel37.Controls.Add(Me.Label140)
        Me.Panel37.Controls.Add(Me.Lbl_cwk204)
        Me.Panel37.Controls.Add(Me.Lbl_cwk203)
        Me.Panel37.Controls.Add(Me.Label143)
        Me.Panel37.Location = New System.Drawing.Point(344, 45)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(202, 46)
        Me.Panel37.TabIndex = 34
        '
        'Lbl_cwk205
        '
        Me.Lbl_cwk205.AutoSize = True
        Me.Lbl_cwk205.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk205.Location = New System.Drawing.Point(140, 26)
        Me.Lbl_cwk205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk205.Name = "Lbl_cwk205"
        Me.Lbl_cwk205.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk205.TabIndex = 14
        Me.Lbl_cwk205.Text = "***.*"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(84, 25)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(49, 15)
        Me.Label140.TabIndex = 13
        Me.Label140.Text = "σsa ="
        '
        'Lbl_cwk204
        '
        Me.Lbl_cwk204.AutoSize = True
        Me.Lbl_cwk204.Location = New System.Drawing.Point(47, 26)
        Me.Lbl_cwk204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk204.Name = "Lbl_cwk204"
        Me.Lbl_cwk204.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk204.TabIndex = 12
        Me.Lbl_cwk204.Text = "≦"
        '
        'Lbl_cwk203
        '
        Me.Lbl_cwk203.AutoSize = True
        Me.Lbl_cwk203.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk203.Location = New System.Drawing.Point(60, 5)
        Me.Lbl_cwk203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk203.Name = "Lbl_cwk203"
        Me.Lbl_cwk203.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk203.TabIndex = 11
        Me.Lbl_cwk203.Text = "***.*"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(12, 4)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(42, 15)
        Me.Label143.TabIndex = 10
        Me.Label143.Text = "σs ="
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Lbl_cwk202)
        Me.Panel61.Controls.Add(Me.Label145)
        Me.Panel61.Controls.Add(Me.Lbl_cwk201)
        Me.Panel61.Controls.Add(Me.Lbl_cwk200)
        Me.Panel61.Controls.Add(Me.Label148)
        Me.Panel61.Location = New System.Drawing.Point(344, 0)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(202, 46)
        Me.Panel61.TabIndex = 33
        '
        'Lbl_cwk202
        '
        Me.Lbl_cwk202.AutoSize = True
        Me.Lbl_cwk202.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk202.Location = New System.Drawing.Point(140, 26)
        Me.Lbl_cwk202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk202.Name = "Lbl_cwk202"
        Me.Lbl_cwk202.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk202.TabIndex = 9
        Me.Lbl_cwk202.Text = "***.*"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(84, 25)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(50, 15)
        Me.Label145.TabIndex = 8
        Me.Label145.Text = "σca ="
        '
        'Lbl_cwk201
        '
        Me.Lbl_cwk201.AutoSize = True
        Me.Lbl_cwk201.Location = New System.Drawing.Point(47, 26)
        Me.Lbl_cwk201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk201.Name = "Lbl_cwk201"
        Me.Lbl_cwk201.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk201.TabIndex = 7
        Me.Lbl_cwk201.Text = "≦"
        '
        'Lbl_cwk200
        '
        Me.Lbl_cwk200.AutoSize = True
        Me.Lbl_cwk200.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk200.Location = New System.Drawing.Point(60, 5)
        Me.Lbl_cwk200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk200.Name = "Lbl_cwk200"
        Me.Lbl_cwk200.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk200.TabIndex = 6
        Me.Lbl_cwk200.Text = "***.*"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(12, 4)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(43, 15)
        Me.Label148.TabIndex = 5
        Me.Label148.Text = "σc ="
        '
        'Panel139
        '
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.Label129)
        Me.Panel139.Location = New System.Drawing.Point(1, 90)
        Me.Panel139.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(143, 46)
        Me.Panel139.TabIndex = 32
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(27, 8)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(89, 31)
        Me.Label129.TabIndex = 2
        Me.Label129.Text = "コンクリートのせん断応力度"
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.Label128)
        Me.Panel138.Location = New System.Drawing.Point(1, 45)
        Me.Panel138.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(143, 46)
        Me.Panel138.TabIndex = 31
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(27, 8)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(89, 31)
        Me.Label128.TabIndex = 2
        Me.Label128.Text = "鉄筋の　　　引張応力度"
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Lbl_cwk108)
        Me.Panel132.Controls.Add(Me.Label124)
        Me.Panel132.Controls.Add(Me.Lbl_cwk107)
        Me.Panel132.Controls.Add(Me.Lbl_cwk106)
        Me.Panel132.Controls.Add(Me.Label65)
        Me.Panel132.Location = New System.Drawing.Point(143, 90)
        Me.Panel132.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(202, 46)
        Me.Panel132.TabIndex = 23
        '
        'Lbl_cwk108
        '
        Me.Lbl_cwk108.AutoSize = True
        Me.Lbl_cwk108.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk108.Location = New System.Drawing.Point(140, 26)
        Me.Lbl_cwk108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk108.Name = "Lbl_cwk108"
        Me.Lbl_cwk108.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk108.TabIndex = 14
        Me.Lbl_cwk108.Text = "***.*"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(91, 25)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(42, 15)
        Me.Label124.TabIndex = 13
        Me.Label124.Text = "τa ="
        '
        'Lbl_cwk107
        '
        Me.Lbl_cwk107.AutoSize = True
        Me.Lbl_cwk107.Location = New System.Drawing.Point(47, 26)
        Me.Lbl_cwk107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk107.Name = "Lbl_cwk107"
        Me.Lbl_cwk107.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk107.TabIndex = 12
        Me.Lbl_cwk107.Text = "≦"
        '
        'Lbl_cwk106
        '
        Me.Lbl_cwk106.AutoSize = True
        Me.Lbl_cwk106.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk106.Location = New System.Drawing.Point(60, 5)
        Me.Lbl_cwk106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk106.Name = "Lbl_cwk106"
        Me.Lbl_cwk106.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk106.TabIndex = 11
        Me.Lbl_cwk106.Text = "***.*"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(19, 4)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(35, 15)
        Me.Label65.TabIndex = 10
        Me.Label65.Text = "τ ="
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Lbl_cwk105)
        Me.Panel136.Controls.Add(Me.Label122)
        Me.Panel136.Controls.Add(Me.Lbl_cwk104)
        Me.Panel136.Controls.Add(Me.Lbl_cwk103)
        Me.Panel136.Controls.Add(Me.Label62)
        Me.Panel136.Location = New System.Drawing.Point(143, 45)
        Me.Panel136.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(202, 46)
        Me.Panel136.TabIndex = 21
        '
        'Lbl_cwk105
        '
        Me.Lbl_cwk105.AutoSize = True
        Me.Lbl_cwk105.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwk105.Location = New System.Drawing.Point(140, 26)
        Me.Lbl_cwk105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk105.Name = "Lbl_cwk105"
        Me.Lbl_cwk105.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk105.TabIndex = 14
        Me.Lbl_cwk105.Text = "***.*"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(84, 25)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(49, 15)
        Me.Label122.TabIndex = 13
        Me.Label122.Text = "σsa ="
        '
        'Lbl_cwk104
        '
        Me.Lbl_cwk104.AutoSize = True
        Me.Lbl_cwk104.Location = New System.Drawing.Point(47, 26)
        Me.Lbl_cwk104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk104.Name = "Lbl_cwk104"
        Me.Lbl_cwk104.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk104.TabIndex = 12
        Me.Lbl_cwk104.Text = "≦"
        '
        'Lbl_cwk103
        '
        Me.Lbl_cwk103.AutoSize = True
    End Sub

End Class
