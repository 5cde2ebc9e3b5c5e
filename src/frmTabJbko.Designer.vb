<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabJbko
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
        Me.Tab_C002 = New System.Windows.Forms.TabControl()
        Me.Tab_P020 = New System.Windows.Forms.TabPage()
        Me.Bt_Help020 = New System.Windows.Forms.Button()
        Me.Gpb_gm0201 = New System.Windows.Forms.GroupBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Txt_gm0201 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0200 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0200 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0200 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.GridofJbk = New VELNONIA.AEC_GRID()
        Me.Pic_gm0200 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P020.SuspendLayout()
        Me.Gpb_gm0201.SuspendLayout()
        Me.Gpb_gm0200.SuspendLayout()
        Me.Panel92.SuspendLayout()
        CType(Me.GridofJbk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P020)
        Me.Tab_C002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C002.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(58, 33)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 13
        '
        'Tab_P020
        '
        Me.Tab_P020.Controls.Add(Me.Bt_Help020)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0201)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0200)
        Me.Tab_P020.Controls.Add(Me.Pic_gm0200)
        Me.Tab_P020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P020.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P020.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P020.Name = "Tab_P020"
        Me.Tab_P020.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P020.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P020.TabIndex = 0
        Me.Tab_P020.Text = "上部工"
        Me.Tab_P020.UseVisualStyleBackColor = True
        '
        'Bt_Help020
        '
        Me.Bt_Help020.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help020.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help020.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help020.Name = "Bt_Help020"
        Me.Bt_Help020.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help020.TabIndex = 20
        Me.Bt_Help020.Text = "ヘルプ"
        Me.Bt_Help020.UseVisualStyleBackColor = True
        '
        'Gpb_gm0201
        '
        Me.Gpb_gm0201.Controls.Add(Me.Label224)
        Me.Gpb_gm0201.Controls.Add(Me.Label223)
        Me.Gpb_gm0201.Controls.Add(Me.Label192)
        Me.Gpb_gm0201.Controls.Add(Me.Txt_gm0201)
        Me.Gpb_gm0201.Controls.Add(Me.Txt_gm0200)
        Me.Gpb_gm0201.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0201.Location = New System.Drawing.Point(55, 468)
        Me.Gpb_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0201.Name = "Gpb_gm0201"
        Me.Gpb_gm0201.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0201.Size = New System.Drawing.Size(296, 56)
        Me.Gpb_gm0201.TabIndex = 22
        Me.Gpb_gm0201.TabStop = False
        Me.Gpb_gm0201.Text = "単位体積重量(kN/m  )"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label224.Location = New System.Drawing.Point(165, 26)
        Me.Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(25, 15)
        Me.Label224.TabIndex = 25
        Me.Label224.Text = "γ'"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label223.Location = New System.Drawing.Point(25, 26)
        Me.Label223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(22, 15)
        Me.Label223.TabIndex = 24
        Me.Label223.Text = "γ"
        '
        'Label192
        '
        Me.Label192.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label192.Location = New System.Drawing.Point(140, -1)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(8, 9)
        Me.Label192.TabIndex = 22
        Me.Label192.Text = "3"
        '
        'Txt_gm0201
        '
        Me.Txt_gm0201.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0201.Location = New System.Drawing.Point(193, 22)
        Me.Txt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0201.Name = "Txt_gm0201"
        Me.Txt_gm0201.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0201.TabIndex = 23
        '
        'Txt_gm0200
        '
        Me.Txt_gm0200.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0200.Location = New System.Drawing.Point(51, 22)
        Me.Txt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0200.Name = "Txt_gm0200"
        Me.Txt_gm0200.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0200.TabIndex = 20
        '
        'Gpb_gm0200
        '
        Me.Gpb_gm0200.Controls.Add(Me.Lbl_gm0200)
        Me.Gpb_gm0200.Controls.Add(Me.Label44)
        Me.Gpb_gm0200.Controls.Add(Me.Panel92)
        Me.Gpb_gm0200.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0200.Location = New System.Drawing.Point(55, 12)
        Me.Gpb_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0200.Name = "Gpb_gm0200"
        Me.Gpb_gm0200.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0200.Size = New System.Drawing.Size(295, 449)
        Me.Gpb_gm0200.TabIndex = 21
        Me.Gpb_gm0200.TabStop = False
        Me.Gpb_gm0200.Text = "構成点座標"
        '
        'Lbl_gm0200
        '
        Me.Lbl_gm0200.AutoSize = True
        Me.Lbl_gm0200.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0200.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_gm0200.Location = New System.Drawing.Point(95, 0)
        Me.Lbl_gm0200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0200.Name = "Lbl_gm0200"
        Me.Lbl_gm0200.Size = New System.Drawing.Size(104, 15)
        Me.Lbl_gm0200.TabIndex = 13
        Me.Lbl_gm0200.Text = "〔右回りで入力〕"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(12, 21)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(264, 15)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "※上部工下面高からの相対座標になります"
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.GridofJbk)
        Me.Panel92.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel92.Location = New System.Drawing.Point(24, 41)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(248, 400)
        Me.Panel92.TabIndex = 14
        '
        'GridofJbk
        '
        Me.GridofJbk.AEC_Cell_Col_Flg = True
        Me.GridofJbk.AEC_Cell_EditFlg = True
        Me.GridofJbk.AEC_Cell_MAX_Value = 0.0R
        Me.GridofJbk.AEC_Cell_MIN_Value = 0.0R
        Me.GridofJbk.AEC_Cell_TxtEditFlg = True
        Me.GridofJbk.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJbk.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJbk.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJbk.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofJbk.AEC_EnterFlg = False
        Me.GridofJbk.AEC_GridName = ""
        Me.GridofJbk.AEC_Gyo_CFlg = False
        Me.GridofJbk.AEC_Gyo_Nmax = 0
        Me.GridofJbk.AEC_HelpMsgCtl = Nothing
        Me.GridofJbk.AEC_HelpMsgFlag = False
        Me.GridofJbk.Aec_Img_Click_Flg = True
        Me.GridofJbk.AEC_Img_Enb_Change = 0
        Me.GridofJbk.AEC_KeyCmdDelFlg = False
        Me.GridofJbk.AEC_LeaveEv_Flg = 0
        Me.GridofJbk.AEC_LineMenuFlag = False
        Me.GridofJbk.AEC_LineNoFlag = False
        Me.GridofJbk.AEC_RowCount = 0
        Me.GridofJbk.AEC_SelectCellColor_Flg = False
        Me.GridofJbk.AllowUserToAddRows = False
        Me.GridofJbk.AllowUserToDeleteRows = False
        Me.GridofJbk.AllowUserToResizeColumns = False
        Me.GridofJbk.AllowUserToResizeRows = False
        Me.GridofJbk.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJbk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofJbk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJbk.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofJbk.Location = New System.Drawing.Point(27, 4)
        Me.GridofJbk.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJbk.Name = "GridofJbk"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJbk.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofJbk.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJbk.RowTemplate.Height = 18
        Me.GridofJbk.ShowCellToolTips = False
        Me.GridofJbk.Size = New System.Drawing.Size(197, 392)
        Me.GridofJbk.TabIndex = 10
        '
        'Pic_gm0200
        '
        Me.Pic_gm0200.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0200.Location = New System.Drawing.Point(371, 32)
        Me.Pic_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0200.Name = "Pic_gm0200"
        Me.Pic_gm0200.Size = New System.Drawing.Size(533, 489)
        Me.Pic_gm0200.TabIndex = 20
        Me.Pic_gm0200.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 668)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1194, 22)
        Me.StatusStrip1.TabIndex = 25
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
        Me.tssl2.Size = New System.Drawing.Size(1055, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTabJbko
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1194, 690)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C002)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabJbko"
        Me.Text = "上部工"
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P020.ResumeLayout(False)
        Me.Gpb_gm0201.ResumeLayout(False)
        Me.Gpb_gm0201.PerformLayout()
        Me.Gpb_gm0200.ResumeLayout(False)
        Me.Gpb_gm0200.PerformLayout()
        Me.Panel92.ResumeLayout(False)
        CType(Me.GridofJbk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C002 As TabControl
    Friend WithEvents Tab_P020 As TabPage
    Friend WithEvents Bt_Help020 As Button
    Friend WithEvents Gpb_gm0201 As GroupBox
    Friend WithEvents Label224 As Label
    Friend WithEvents Label223 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Txt_gm0201 As TextBox
    Friend WithEvents Txt_gm0200 As TextBox
    Friend WithEvents Gpb_gm0200 As GroupBox
    Friend WithEvents Lbl_gm0200 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Panel92 As Panel
    Friend WithEvents Pic_gm0200 As PictureBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tssl1 As ToolStripStatusLabel
    Friend WithEvents tssl2 As ToolStripStatusLabel
    Friend WithEvents GridofJbk As AEC_GRID
End Class
