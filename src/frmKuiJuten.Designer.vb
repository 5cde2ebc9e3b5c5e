<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKuiJuten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiJuten))
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm03 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm00 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GridofJuten = New AEC_GRID()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm10 = New System.Windows.Forms.TextBox()
        Me.Txt_gm11 = New System.Windows.Forms.TextBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm03.SuspendLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(14, 5)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(252, 314)
        Me.Pic_gm.TabIndex = 1
        Me.Pic_gm.TabStop = False
        '
        'Gpb_gm03
        '
        Me.Gpb_gm03.Controls.Add(Me.Chk_gm00)
        Me.Gpb_gm03.Controls.Add(Me.Label7)
        Me.Gpb_gm03.Controls.Add(Me.Label13)
        Me.Gpb_gm03.Controls.Add(Me.GridofJuten)
        Me.Gpb_gm03.Controls.Add(Me.Label5)
        Me.Gpb_gm03.Controls.Add(Me.Label6)
        Me.Gpb_gm03.Controls.Add(Me.Txt_gm10)
        Me.Gpb_gm03.Controls.Add(Me.Txt_gm11)
        Me.Gpb_gm03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm03.Location = New System.Drawing.Point(8, 327)
        Me.Gpb_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm03.Name = "Gpb_gm03"
        Me.Gpb_gm03.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm03.Size = New System.Drawing.Size(263, 259)
        Me.Gpb_gm03.TabIndex = 0
        Me.Gpb_gm03.TabStop = False
        Me.Gpb_gm03.Text = "充填材"
        '
        'Chk_gm00
        '
        Me.Chk_gm00.AutoSize = True
        Me.Chk_gm00.Location = New System.Drawing.Point(34, 113)
        Me.Chk_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm00.Name = "Chk_gm00"
        Me.Chk_gm00.Size = New System.Drawing.Size(122, 19)
        Me.Chk_gm00.TabIndex = 67
        Me.Chk_gm00.Text = "杭に充填する"
        Me.Chk_gm00.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(139, 37)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 10)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 40)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(148, 15)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "単位体積重量(kN/m )"
        '
        'GridofJuten
        '
        Me.GridofJuten.AEC_Cell_Col_Flg = True
        Me.GridofJuten.AEC_Cell_EditFlg = True
        Me.GridofJuten.AEC_Cell_MAX_Value = 0.0R
        Me.GridofJuten.AEC_Cell_MIN_Value = 0.0R
        Me.GridofJuten.AEC_Cell_TxtEditFlg = True
        Me.GridofJuten.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJuten.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJuten.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJuten.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofJuten.AEC_EnterFlg = False
        Me.GridofJuten.AEC_GridName = ""
        Me.GridofJuten.AEC_Gyo_CFlg = False
        Me.GridofJuten.AEC_Gyo_Nmax = 0
        Me.GridofJuten.AEC_HelpMsgCtl = Nothing
        Me.GridofJuten.AEC_HelpMsgFlag = False
        Me.GridofJuten.Aec_Img_Click_Flg = True
        Me.GridofJuten.AEC_Img_Enb_Change = 0.0R
        Me.GridofJuten.AEC_KeyCmdDelFlg = False
        Me.GridofJuten.AEC_LeaveEv_Flg = 0
        Me.GridofJuten.AEC_LineMenuFlag = False
        Me.GridofJuten.AEC_LineNoFlag = False
        Me.GridofJuten.AEC_RowCount = 0
        Me.GridofJuten.AEC_SelectCellColor_Flg = False
        Me.GridofJuten.AllowUserToAddRows = False
        Me.GridofJuten.AllowUserToDeleteRows = False
        Me.GridofJuten.AllowUserToResizeColumns = False
        Me.GridofJuten.AllowUserToResizeRows = False
        Me.GridofJuten.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofJuten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJuten.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofJuten.Location = New System.Drawing.Point(20, 68)
        Me.GridofJuten.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJuten.Name = "GridofJuten"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofJuten.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJuten.RowTemplate.Height = 18
        Me.GridofJuten.ShowCellToolTips = False
        Me.GridofJuten.Size = New System.Drawing.Size(229, 175)
        Me.GridofJuten.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(126, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 10)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 21)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 15)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "ヤング係数(kN/mm )"
        '
        'Txt_gm10
        '
        Me.Txt_gm10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm10.Location = New System.Drawing.Point(163, 16)
        Me.Txt_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm10.Name = "Txt_gm10"
        Me.Txt_gm10.Size = New System.Drawing.Size(83, 20)
        Me.Txt_gm10.TabIndex = 0
        '
        'Txt_gm11
        '
        Me.Txt_gm11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm11.Location = New System.Drawing.Point(163, 38)
        Me.Txt_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm11.Name = "Txt_gm11"
        Me.Txt_gm11.Size = New System.Drawing.Size(83, 20)
        Me.Txt_gm11.TabIndex = 1
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(38, 594)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(100, 29)
        Me.Btn_OK.TabIndex = 1
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(146, 594)
        Me.Btn_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(100, 29)
        Me.Btn_Cancel.TabIndex = 2
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'frmKuiJuten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 631)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Gpb_gm03)
        Me.Controls.Add(Me.Pic_gm)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiJuten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "鋼管杭－充填材の設定"
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm03.ResumeLayout(False)
        Me.Gpb_gm03.PerformLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridofJuten As AEC_GRID
    Friend WithEvents Pic_gm As PictureBox
    Friend WithEvents Gpb_gm03 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_gm10 As TextBox
    Friend WithEvents Txt_gm11 As TextBox
    Friend WithEvents Btn_OK As Button
    Friend WithEvents Btn_Cancel As Button
    Friend WithEvents Chk_gm00 As CheckBox
End Class
