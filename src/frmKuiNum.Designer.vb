<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKuiNum
    Inherits ModalForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiNum))
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.GridofKuiNum = New VELNONIA.AEC_GRID()
        CType(Me.GridofKuiNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm.TabIndex = 21
        Me.Lbl_gm.Text = "Label1"
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(12, 458)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(100, 30)
        Me.Bt_OK.TabIndex = 19
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(132, 458)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.Bt_Cancel.TabIndex = 20
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'GridofKuiNum
        '
        Me.GridofKuiNum.AEC_Cell_Col_Flg = True
        Me.GridofKuiNum.AEC_Cell_EditFlg = True
        Me.GridofKuiNum.AEC_Cell_MAX_Value = 0
        Me.GridofKuiNum.AEC_Cell_MIN_Value = 0
        Me.GridofKuiNum.AEC_Cell_TxtEditFlg = True
        Me.GridofKuiNum.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiNum.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiNum.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiNum.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiNum.AEC_EnterFlg = False
        Me.GridofKuiNum.AEC_GridName = ""
        Me.GridofKuiNum.AEC_Gyo_CFlg = False
        Me.GridofKuiNum.AEC_Gyo_Nmax = 0
        Me.GridofKuiNum.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiNum.AEC_HelpMsgFlag = False
        Me.GridofKuiNum.Aec_Img_Click_Flg = True
        Me.GridofKuiNum.AEC_Img_Enb_Change = 0
        Me.GridofKuiNum.AEC_KeyCmdDelFlg = False
        Me.GridofKuiNum.AEC_LeaveEv_Flg = 0
        Me.GridofKuiNum.AEC_LineMenuFlag = False
        Me.GridofKuiNum.AEC_LineNoFlag = False
        Me.GridofKuiNum.AEC_RowCount = 0
        Me.GridofKuiNum.AEC_SelectCellColor_Flg = False
        Me.GridofKuiNum.AllowUserToAddRows = False
        Me.GridofKuiNum.AllowUserToDeleteRows = False
        Me.GridofKuiNum.AllowUserToResizeColumns = False
        Me.GridofKuiNum.AllowUserToResizeRows = False
        Me.GridofKuiNum.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiNum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofKuiNum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiNum.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofKuiNum.Location = New System.Drawing.Point(19, 28)
        Me.GridofKuiNum.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiNum.Name = "GridofKuiNum"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiNum.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofKuiNum.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiNum.RowTemplate.Height = 18
        Me.GridofKuiNum.ShowCellToolTips = False
        Me.GridofKuiNum.Size = New System.Drawing.Size(209, 422)
        Me.GridofKuiNum.TabIndex = 22
        '
        'frmKuiNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 495)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridofKuiNum)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiNum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭本数の設定"
        CType(Me.GridofKuiNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_gm As Label
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Cancel As Button
    Friend WithEvents GridofKuiNum As AEC_GRID
End Class
