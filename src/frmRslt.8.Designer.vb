Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ：以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        '
        'Lbl_cwk103
        '
        Me.Lbl_cwk103.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Lbl_cwk103.Location = New System.Drawing.Point(60, 5)
        Me.Lbl_cwk103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk103.Name = "Lbl_cwk103"
        Me.Lbl_cwk103.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk103.TabIndex = 11
        Me.Lbl_cwk103.Text = "***.*"
        '
        'Label62
        '
        Me.Label62.AutoSize = true
        Me.Label62.Location = New System.Drawing.Point(12, 4)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(42, 15)
        Me.Label62.TabIndex = 10
        Me.Label62.Text = "σs ="
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.Label138)
        Me.Panel148.Location = New System.Drawing.Point(1, 0)
        Me.Panel148.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(143, 46)
        Me.Panel148.TabIndex = 6
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(27, 8)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(89, 31)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "コンクリートの圧縮応力度"
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Lbl_cwk102)
        Me.Panel149.Controls.Add(Me.Label59)
        Me.Panel149.Controls.Add(Me.Lbl_cwk101)
        Me.Panel149.Controls.Add(Me.Lbl_cwk100)
        Me.Panel149.Controls.Add(Me.Label56)
        Me.Panel149.Location = New System.Drawing.Point(143, 0)
        Me.Panel149.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(202, 46)
        Me.Panel149.TabIndex = 17
        '
        'Lbl_cwk102
        '
        Me.Lbl_cwk102.AutoSize = true
        Me.Lbl_cwk102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Lbl_cwk102.Location = New System.Drawing.Point(140, 26)
        Me.Lbl_cwk102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk102.Name = "Lbl_cwk102"
        Me.Lbl_cwk102.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk102.TabIndex = 9
        Me.Lbl_cwk102.Text = "***.*"
        '
        'Label59
        '
        Me.Label59.AutoSize = true
        Me.Label59.Location = New System.Drawing.Point(84, 25)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(50, 15)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "σca ="
        '
        'Lbl_cwk101
        '
        Me.Lbl_cwk101.AutoSize = true
        Me.Lbl_cwk101.Location = New System.Drawing.Point(47, 26)
        Me.Lbl_cwk101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk101.Name = "Lbl_cwk101"
        Me.Lbl_cwk101.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwk101.TabIndex = 7
        Me.Lbl_cwk101.Text = "≦"
        '
        'Lbl_cwk100
        '
        Me.Lbl_cwk100.AutoSize = true
        Me.Lbl_cwk100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Lbl_cwk100.Location = New System.Drawing.Point(60, 5)
        Me.Lbl_cwk100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwk100.Name = "Lbl_cwk100"
        Me.Lbl_cwk100.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwk100.TabIndex = 6
        Me.Lbl_cwk100.Text = "***.*"
        '
        'Label56
        '
        Me.Label56.AutoSize = true
        Me.Label56.Location = New System.Drawing.Point(12, 4)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(43, 15)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "σc ="
        '
        'Pnl_gm500
        '
        Me.Pnl_gm500.Controls.Add(Me.Btn_gm501)
        Me.Pnl_gm500.Controls.Add(Me.Btn_gm500)
        Me.Pnl_gm500.Controls.Add(Me.Cmb_Lst05)
        Me.Pnl_gm500.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm500.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm500.Name = "Pnl_gm500"
        Me.Pnl_gm500.Size = New System.Drawing.Size(144, 50)
        Me.Pnl_gm500.TabIndex = 0
        '
        'Btn_gm501
        '
        Me.Btn_gm501.Location = New System.Drawing.Point(70, 24)
        Me.Btn_gm501.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm501.Name = "Btn_gm501"
        Me.Btn_gm501.Size = New System.Drawing.Size(73, 27)
        Me.Btn_gm501.TabIndex = 3
        Me.Btn_gm501.Text = ">"
        Me.Btn_gm501.UseVisualStyleBackColor = true
        '
        'Btn_gm500
        '
        Me.Btn_gm500.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm500.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm500.Name = "Btn_gm500"
        Me.Btn_gm500.Size = New System.Drawing.Size(73, 27)
        Me.Btn_gm500.TabIndex = 2
        Me.Btn_gm500.Text = "<"
        Me.Btn_gm500.UseVisualStyleBackColor = true
        '
        'Cmb_Lst05
        '
        Me.Cmb_Lst05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst05.FormattingEnabled = true
        Me.Cmb_Lst05.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst05.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst05.Name = "Cmb_Lst05"
        Me.Cmb_Lst05.Size = New System.Drawing.Size(141, 23)
        Me.Cmb_Lst05.TabIndex = 1
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(471, 489)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(139, 29)
        Me.Btn_OK.TabIndex = 12
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = true
        '
        'Tab_Crslt
        '
        Me.Tab_Crslt.Controls.Add(Me.Tab_P100)
        Me.Tab_Crslt.Controls.Add(Me.Tab_P200)
        Me.Tab_Crslt.ItemSize = New System.Drawing.Size(412, 21)
        Me.Tab_Crslt.Location = New System.Drawing.Point(0, 1)
        Me.Tab_Crslt.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_Crslt.Name = "Tab_Crslt"
        Me.Tab_Crslt.SelectedIndex = 0
        Me.Tab_Crslt.Size = New System.Drawing.Size(829, 486)
        Me.Tab_Crslt.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_Crslt.TabIndex = 13
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.GridofRslt)
        Me.Tab_P100.Controls.Add(Me.Tab_CrstK)
        Me.Tab_P100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Tab_P100.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P100.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Size = New System.Drawing.Size(821, 457)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "杭"
        Me.Tab_P100.UseVisualStyleBackColor = true
        '
        'GridofRslt
        '
        Me.GridofRslt.AEC_Cell_Col_Flg = true
        Me.GridofRslt.AEC_Cell_EditFlg = true
        Me.GridofRslt.AEC_Cell_MAX_Value = 0
        Me.GridofRslt.AEC_Cell_MIN_Value = 0
        Me.GridofRslt.AEC_Cell_TxtEditFlg = true
        Me.GridofRslt.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRslt.AEC_EnterFlg = false
        Me.GridofRslt.AEC_GridName = ""
        Me.GridofRslt.AEC_Gyo_CFlg = false
        Me.GridofRslt.AEC_Gyo_Nmax = 0
        Me.GridofRslt.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt.AEC_HelpMsgFlag = false
        Me.GridofRslt.Aec_Img_Click_Flg = true
        Me.GridofRslt.AEC_Img_Enb_Change = 0
        Me.GridofRslt.AEC_KeyCmdDelFlg = false
        Me.GridofRslt.AEC_LeaveEv_Flg = 0
        Me.GridofRslt.AEC_LineMenuFlag = false
        Me.GridofRslt.AEC_LineNoFlag = false
        Me.GridofRslt.AEC_RowCount = 0
        Me.GridofRslt.AEC_SelectCellColor_Flg = false
        Me.GridofRslt.AllowUserToAddRows = false
        Me.GridofRslt.AllowUserToDeleteRows = false
        Me.GridofRslt.AllowUserToResizeColumns = false
        Me.GridofRslt.AllowUserToResizeRows = false
        Me.GridofRslt.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofRslt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofRslt.Location = New System.Drawing.Point(5, 5)
        Me.GridofRslt.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRslt.Name = "GridofRslt"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofRslt.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt.RowTemplate.Height = 18
        Me.GridofRslt.ShowCellToolTips = false
        Me.GridofRslt.Size = New System.Drawing.Size(808, 115)
        Me.GridofRslt.TabIndex = 1
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(612, 489)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(139, 29)
        Me.Bt_Cancel.TabIndex = 14
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = true
        '
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(834, 526)
        Me.ControlBox = false
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Tab_Crslt)
        Me.Controls.Add(Me.Btn_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果"
        Me.Tab_CrstK.ResumeLayout(false)
        Me.Tab_P000.ResumeLayout(false)
        Me.Panel12.ResumeLayout(false)
        Me.Panel12.PerformLayout
        Me.Panel11.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.Panel31.ResumeLayout(false)
        Me.Panel31.PerformLayout
        Me.Panel32.ResumeLayout(false)
        Me.Panel32.PerformLayout
        Me.Pnl_gm000.ResumeLayout(false)
        Me.Panel10.ResumeLayout(false)
        Me.Panel10.PerformLayout
        Me.Panel9.ResumeLayout(false)
        Me.Panel9.PerformLayout
        Me.Pnl_Joken000.ResumeLayout(false)
        Me.Pnl_Joken000.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.Panel8.ResumeLayout(false)
        Me.Panel8.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        Me.Panel7.ResumeLayout(false)
        Me.Panel7.PerformLayout
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        Me.Panel6.ResumeLayout(false)
        Me.Panel6.PerformLayout
        Me.Tab_P003.ResumeLayout(false)
        Me.Pnl_Fsm3.ResumeLayout(false)
        Me.Pnl_Fsm3.PerformLayout
        Me.Pnl_Fsm2.ResumeLayout(false)
        Me.Pnl_Fsm2.PerformLayout
        Me.Panel38.ResumeLayout(false)
        Me.Pnl_gm300.ResumeLayout(false)
        Me.Panel41.ResumeLayout(false)
        Me.Pnl_Fsm1.ResumeLayout(false)
        Me.Pnl_Fsm1.PerformLayout
        Me.Pnl_Fsm0.ResumeLayout(false)
        Me.Pnl_Fsm0.PerformLayout
        Me.Panel47.ResumeLayout(false)
        Me.Panel47.PerformLayout
        Me.Tab_P002.ResumeLayout(false)
        Me.Panel26.ResumeLayout(false)
        Me.Pnl_gm200.ResumeLayout(false)
        Me.Panel29.ResumeLayout(false)
        Me.Pnl_Nre1.ResumeLayout(false)
        Me.Pnl_Nre1.PerformLayout
        Me.Pnl_Nre0.ResumeLayout(false)
        Me.Pnl_Nre0.PerformLayout
        Me.Tab_P004.ResumeLayout(false)
        Me.Panel49.ResumeLayout(false)
        Me.Panel49.PerformLayout
        Me.Panel50.ResumeLayout(false)
        Me.Panel162.ResumeLayout(false)
        Me.Panel162.PerformLayout
        Me.Pnl_gm403.ResumeLayout(false)
        Me.Panel161.ResumeLayout(false)
        Me.Panel161.PerformLayout
        Me.Panel30.ResumeLayout(false)
        Me.Panel30.PerformLayout
        Me.Panel52.ResumeLayout(false)
        Me.Panel52.PerformLayout
        Me.Panel28.ResumeLayout(false)
        Me.Panel28.PerformLayout
        Me.Panel45.ResumeLayout(false)
        Me.Panel45.PerformLayout
        Me.Pnl_gm402.ResumeLayout(false)
        Me.Panel48.ResumeLayout(false)
        Me.Panel48.PerformLayout
        Me.Panel36.ResumeLayout(false)
        Me.Panel36.PerformLayout
        Me.Panel40.ResumeLayout(false)
        Me.Panel42.ResumeLayout(false)
        Me.Panel42.PerformLayout
        Me.Panel43.ResumeLayout(false)
        Me.Panel43.PerformLayout
        Me.Panel46.ResumeLayout(false)
        Me.Panel46.PerformLayout
        Me.Pnl_gm401.ResumeLayout(false)
        Me.Panel53.ResumeLayout(false)
        Me.Panel53.PerformLayout
        Me.Panel60.ResumeLayout(false)
        Me.Panel60.PerformLayout
        Me.Panel54.ResumeLayout(false)
        Me.Pnl_Joken401.ResumeLayout(false)
        Me.Pnl_Joken401.PerformLayout
        Me.Panel55.ResumeLayout(false)
        Me.Panel55.PerformLayout
        Me.Pnl_Joken400.ResumeLayout(false)
        Me.Pnl_Joken400.PerformLayout
        Me.Panel44.ResumeLayout(false)
        Me.Panel44.PerformLayout
        Me.Pnl_gm400.ResumeLayout(false)
        Me.Panel59.ResumeLayout(false)
        Me.Panel59.PerformLayout
        Me.Tab_P001.ResumeLayout(false)
        Me.Panel14.ResumeLayout(false)
        Me.Pnl_gm102.ResumeLayout(false)
        Me.Panel72.ResumeLayout(false)
        Me.Panel72.PerformLayout
        Me.Panel69.ResumeLayout(false)
        Me.Panel69.PerformLayout
        Me.Panel58.ResumeLayout(false)
        Me.Panel58.PerformLayout
        Me.Panel65.ResumeLayout(false)
        Me.Panel65.PerformLayout
        Me.Panel67.ResumeLayout(false)
        Me.Panel67.PerformLayout
        Me.Panel68.ResumeLayout(false)
        Me.Panel68.PerformLayout
        Me.Panel64.ResumeLayout(false)
        Me.Panel64.PerformLayout
        Me.Panel66.ResumeLayout(false)
        Me.Panel66.PerformLayout
        Me.Panel70.ResumeLayout(false)
        Me.Panel70.PerformLayout
        Me.Panel75.ResumeLayout(false)
        Me.Panel75.PerformLayout
        Me.Pnl_gm101.ResumeLayout(false)
        Me.Panel78.ResumeLayout(false)
        Me.Panel78.PerformLayout
        Me.Panel82.ResumeLayout(false)
        Me.Panel82.PerformLayout
        Me.Panel86.ResumeLayout(false)
        Me.Panel86.PerformLayout
        Me.Panel163.ResumeLayout(false)
        Me.Panel163.PerformLayout
        Me.Panel164.ResumeLayout(false)
        Me.Panel164.PerformLayout
        Me.Panel165.ResumeLayout(false)
        Me.Panel165.PerformLayout
        Me.Panel166.ResumeLayout(false)
        Me.Panel166.PerformLayout
        Me.Panel83.ResumeLayout(false)
        Me.Panel83.PerformLayout
        Me.Panel79.ResumeLayout(false)
        Me.Panel79.PerformLayout
        Me.Panel84.ResumeLayout(false)
        Me.Panel84.PerformLayout
        Me.Panel85.ResumeLayout(false)
        Me.Panel85.PerformLayout
        Me.Panel80.ResumeLayout(false)
        Me.Panel80.PerformLayout
        Me.Panel81.ResumeLayout(false)
        Me.Panel81.PerformLayout
        Me.Panel87.ResumeLayout(false)
        Me.Panel87.PerformLayout
        Me.Pnl_gm103.ResumeLayout(false)
        Me.Panel19.ResumeLayout(false)
        Me.Panel19.PerformLayout
        Me.Panel24.ResumeLayout(false)
        Me.Panel24.PerformLayout
        Me.Panel21.ResumeLayout(false)
        Me.Panel21.PerformLayout
        Me.Panel20.ResumeLayout(false)
        Me.Panel20.PerformLayout
        Me.Panel74.ResumeLayout(false)
        Me.Panel74.PerformLayout
        Me.Panel16.ResumeLayout(false)
        Me.Panel16.PerformLayout
        Me.Panel18.ResumeLayout(false)
        Me.Panel18.PerformLayout
        Me.Panel73.ResumeLayout(false)
        Me.Panel73.PerformLayout
        Me.Panel17.ResumeLayout(false)
        Me.Panel17.PerformLayout
        Me.Panel22.ResumeLayout(false)
        Me.Panel22.PerformLayout
        Me.Pnl_gm100.ResumeLayout(false)
        Me.Panel23.ResumeLayout(false)
        Me.Panel23.PerformLayout
        Me.Panel13.ResumeLayout(false)
        Me.Panel13.PerformLayout
        Me.Tab_P005.ResumeLayout(false)
        Me.Panel167.ResumeLayout(false)
        Me.Panel168.ResumeLayout(false)
        Me.Panel169.ResumeLayout(false)
        Me.Pnl_Tgh0.ResumeLayout(false)
        Me.Pnl_Tgh0.PerformLayout
        Me.Panel172.ResumeLayout(false)
        Me.Panel172.PerformLayout
        Me.Tab_P200.ResumeLayout(false)
        Me.Panel62.ResumeLayout(false)
        Me.Pnl_gm502.ResumeLayout(false)
        Me.Panel142.ResumeLayout(false)
        Me.Panel142.PerformLayout
        Me.Panel137.ResumeLayout(false)
        Me.Panel137.PerformLayout
        Me.Panel130.ResumeLayout(false)
        Me.Panel130.PerformLayout
        Me.Panel131.ResumeLayout(false)
        Me.Panel131.PerformLayout
        Me.Panel133.ResumeLayout(false)
        Me.Panel133.PerformLayout
        Me.Panel135.ResumeLayout(false)
        Me.Panel135.PerformLayout
        Me.Panel107.ResumeLayout(false)
        Me.Panel122.ResumeLayout(false)
        Me.Panel105.ResumeLayout(false)
        Me.Panel105.PerformLayout
        Me.Panel104.ResumeLayout(false)
        Me.Panel104.PerformLayout
        Me.Panel101.ResumeLayout(false)
        Me.Panel101.PerformLayout
        Me.Panel100.ResumeLayout(false)
        Me.Panel100.PerformLayout
        Me.Panel106.ResumeLayout(false)
        Me.Panel106.PerformLayout
        Me.Panel108.ResumeLayout(false)
        Me.Panel108.PerformLayout
        Me.Panel110.ResumeLayout(false)
        Me.Panel110.PerformLayout
        Me.Panel112.ResumeLayout(false)
        Me.Panel112.PerformLayout
        Me.Panel115.ResumeLayout(false)
        Me.Panel115.PerformLayout
        Me.Panel116.ResumeLayout(false)
        Me.Panel116.PerformLayout
        Me.Panel118.ResumeLayout(false)
        Me.Panel119.ResumeLayout(false)
        Me.Panel120.ResumeLayout(false)
        Me.Panel121.ResumeLayout(false)
        Me.Panel123.ResumeLayout(false)
        Me.Panel123.PerformLayout
        Me.Panel124.ResumeLayout(false)
        Me.Panel124.PerformLayout
        Me.Panel125.ResumeLayout(false)
        Me.Panel125.PerformLayout
        Me.Panel126.ResumeLayout(false)
        Me.Panel126.PerformLayout
        Me.Panel127.ResumeLayout(false)
        Me.Panel127.PerformLayout
        Me.Panel128.ResumeLayout(false)
        Me.Panel129.ResumeLayout(false)
        Me.Panel129.PerformLayout
        Me.Pnl_gm501.ResumeLayout(false)
        Me.Panel157.ResumeLayout(false)
        Me.Panel157.PerformLayout
        Me.Panel158.ResumeLayout(false)
        Me.Panel158.PerformLayout
        Me.Panel159.ResumeLayout(false)
        Me.Panel159.PerformLayout
        Me.Panel160.ResumeLayout(false)
        Me.Panel160.PerformLayout
        Me.Panel153.ResumeLayout(false)
        Me.Panel153.PerformLayout
        Me.Panel154.ResumeLayout(false)
        Me.Panel154.PerformLayout
        Me.Panel155.ResumeLayout(false)
        Me.Panel155.PerformLayout
        Me.Panel156.ResumeLayout(false)
        Me.Panel156.PerformLayout
        Me.Panel63.ResumeLayout(false)
        Me.Panel63.PerformLayout
        Me.Panel77.ResumeLayout(false)
        Me.Panel77.PerformLayout
        Me.Panel88.ResumeLayout(false)
        Me.Panel143.ResumeLayout(false)
        Me.Panel144.ResumeLayout(false)
        Me.Panel144.PerformLayout
        Me.Panel145.ResumeLayout(false)
        Me.Panel145.PerformLayout
        Me.Panel146.ResumeLayout(false)
        Me.Panel146.PerformLayout
        Me.Panel147.ResumeLayout(false)
        Me.Panel147.PerformLayout
        Me.Panel150.ResumeLayout(false)
        Me.Panel151.ResumeLayout(false)
        Me.Panel152.ResumeLayout(false)
        Me.Panel51.ResumeLayout(false)
        Me.Panel51.PerformLayout
        Me.Panel76.ResumeLayout(false)
        Me.Panel76.PerformLayout
        Me.Panel96.ResumeLayout(false)
        Me.Panel96.PerformLayout
        Me.Panel97.ResumeLayout(false)
        Me.Panel97.PerformLayout
        Me.Panel98.ResumeLayout(false)
        Me.Panel98.PerformLayout
        Me.Panel99.ResumeLayout(false)
        Me.Panel99.PerformLayout
        Me.Panel94.ResumeLayout(false)
        Me.Panel94.PerformLayout
        Me.Panel95.ResumeLayout(false)
        Me.Panel95.PerformLayout
        Me.Panel92.ResumeLayout(false)
        Me.Panel92.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel91.ResumeLayout(false)
        Me.Panel91.PerformLayout
        Me.Panel93.ResumeLayout(false)
        Me.Panel93.PerformLayout
        Me.Panel90.ResumeLayout(false)
        Me.Panel90.PerformLayout
        Me.Panel57.ResumeLayout(false)
        Me.Panel56.ResumeLayout(false)
        Me.Panel56.PerformLayout
        Me.Panel34.ResumeLayout(false)
        Me.Panel34.PerformLayout
        Me.Panel39.ResumeLayout(false)
        Me.Panel39.PerformLayout
        Me.Panel33.ResumeLayout(false)
        Me.Panel33.PerformLayout
        Me.Panel27.ResumeLayout(false)
        Me.Panel27.PerformLayout
        Me.Panel15.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout
        Me.Pnl_gm511.ResumeLayout(False)
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout
        CType(Me.GridofTKK02,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridofTKK01,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout
        Me.Pnl_gm504.ResumeLayout(False)
        Me.Panel111.ResumeLayout(False)
        Me.Panel113.ResumeLayout(False)
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout
        Me.Panel140.ResumeLayout(False)
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout
        Me.Pnl_gm510.ResumeLayout(False)
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout
        CType(Me.GridofTKK00,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout
        Me.Pnl_gm503.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout
        Me.Panel139.ResumeLayout(False)
        Me.Panel138.ResumeLayout(False)
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout
        Me.Panel148.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout
        Me.Pnl_gm500.ResumeLayout(False)
        Me.Tab_Crslt.ResumeLayout(False)
        Me.Tab_P100.ResumeLayout(False)
        CType(Me.GridofRslt,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BindingSource1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BindingSource2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
