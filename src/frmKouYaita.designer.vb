<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKouYaita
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm18 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm15 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_gm14 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_gm13 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_gm19 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_gm12 = New System.Windows.Forms.TextBox()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lbl_yaita01 = New System.Windows.Forms.Label()
        Me.Gridofyaita = New VELNONIA.AEC_GRID()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Gridofyaita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_gm18)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Txt_gm15)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Txt_gm14)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Txt_gm13)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Txt_gm19)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Txt_gm12)
        Me.GroupBox1.Controls.Add(Me.Label227)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 30)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(393, 224)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "鋼矢板の諸元(1m当たり)"
        '
        'Txt_gm18
        '
        Me.Txt_gm18.Location = New System.Drawing.Point(261, 151)
        Me.Txt_gm18.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_gm18.Name = "Txt_gm18"
        Me.Txt_gm18.Size = New System.Drawing.Size(108, 22)
        Me.Txt_gm18.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(40, 155)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(201, 15)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "許容応力度             (N/mm²)"
        '
        'Txt_gm15
        '
        Me.Txt_gm15.Location = New System.Drawing.Point(261, 124)
        Me.Txt_gm15.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_gm15.Name = "Txt_gm15"
        Me.Txt_gm15.Size = New System.Drawing.Size(108, 22)
        Me.Txt_gm15.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 128)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 15)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "断面積                   (cm²/m)"
        '
        'Txt_gm14
        '
        Me.Txt_gm14.Location = New System.Drawing.Point(261, 96)
        Me.Txt_gm14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_gm14.Name = "Txt_gm14"
        Me.Txt_gm14.Size = New System.Drawing.Size(108, 22)
        Me.Txt_gm14.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 100)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 15)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "断面係数                (cm³/m)"
        '
        'Txt_gm13
        '
        Me.Txt_gm13.Location = New System.Drawing.Point(261, 69)
        Me.Txt_gm13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_gm13.Name = "Txt_gm13"
        Me.Txt_gm13.Size = New System.Drawing.Size(108, 22)
        Me.Txt_gm13.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 72)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(199, 15)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "断面二次モーメント     (cm⁴/m)"
        '
        'Txt_gm19
        '
        Me.Txt_gm19.Location = New System.Drawing.Point(261, 179)
        Me.Txt_gm19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_gm19.Name = "Txt_gm19"
        Me.Txt_gm19.Size = New System.Drawing.Size(108, 22)
        Me.Txt_gm19.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 182)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 15)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "降伏応力度             (N/mm²)"
        '
        'Txt_gm12
        '
        Me.Txt_gm12.Location = New System.Drawing.Point(261, 38)
        Me.Txt_gm12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_gm12.Name = "Txt_gm12"
        Me.Txt_gm12.Size = New System.Drawing.Size(108, 22)
        Me.Txt_gm12.TabIndex = 0
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(40, 41)
        Me.Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(67, 15)
        Me.Label227.TabIndex = 28
        Me.Label227.Text = "矢板名称"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(377, 278)
        Me.Btn_Cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(139, 29)
        Me.Btn_Cancel.TabIndex = 31
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(236, 278)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(139, 29)
        Me.Btn_OK.TabIndex = 30
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(443, 209)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(238, 30)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "(※)鋼材諸元低減率の開始位置は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "上部工下端高と同値に設定して下さい"
        '
        'Lbl_yaita01
        '
        Me.Lbl_yaita01.AutoSize = True
        Me.Lbl_yaita01.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_yaita01.Location = New System.Drawing.Point(447, 11)
        Me.Lbl_yaita01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_yaita01.Name = "Lbl_yaita01"
        Me.Lbl_yaita01.Size = New System.Drawing.Size(178, 15)
        Me.Lbl_yaita01.TabIndex = 35
        Me.Lbl_yaita01.Text = "上部工下端高は **** (m) "
        '
        'Gridofyaita
        '
        Me.Gridofyaita.AEC_Cell_Col_Flg = True
        Me.Gridofyaita.AEC_Cell_EditFlg = True
        Me.Gridofyaita.AEC_Cell_MAX_Value = 0.0R
        Me.Gridofyaita.AEC_Cell_MIN_Value = 0.0R
        Me.Gridofyaita.AEC_Cell_TxtEditFlg = True
        Me.Gridofyaita.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.Gridofyaita.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.Gridofyaita.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.Gridofyaita.AEC_CellPst_ReadOnlyFlg = False
        Me.Gridofyaita.AEC_EnterFlg = False
        Me.Gridofyaita.AEC_GridName = ""
        Me.Gridofyaita.AEC_Gyo_CFlg = False
        Me.Gridofyaita.AEC_Gyo_Nmax = 0
        Me.Gridofyaita.AEC_HelpMsgCtl = Nothing
        Me.Gridofyaita.AEC_HelpMsgFlag = False
        Me.Gridofyaita.Aec_Img_Click_Flg = True
        Me.Gridofyaita.AEC_Img_Enb_Change = 0
        Me.Gridofyaita.AEC_KeyCmdDelFlg = False
        Me.Gridofyaita.AEC_LeaveEv_Flg = 0
        Me.Gridofyaita.AEC_LineMenuFlag = False
        Me.Gridofyaita.AEC_LineNoFlag = False
        Me.Gridofyaita.AEC_RowCount = 0
        Me.Gridofyaita.AEC_SelectCellColor_Flg = False
        Me.Gridofyaita.AllowUserToAddRows = False
        Me.Gridofyaita.AllowUserToDeleteRows = False
        Me.Gridofyaita.AllowUserToResizeColumns = False
        Me.Gridofyaita.AllowUserToResizeRows = False
        Me.Gridofyaita.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Gridofyaita.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Gridofyaita.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gridofyaita.DefaultCellStyle = DataGridViewCellStyle10
        Me.Gridofyaita.Location = New System.Drawing.Point(449, 30)
        Me.Gridofyaita.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Gridofyaita.Name = "Gridofyaita"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Gridofyaita.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.Gridofyaita.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Gridofyaita.RowTemplate.Height = 18
        Me.Gridofyaita.ShowCellToolTips = False
        Me.Gridofyaita.Size = New System.Drawing.Size(231, 170)
        Me.Gridofyaita.TabIndex = 6
        '
        'frmKouYaita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lbl_yaita01)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Gridofyaita)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmKouYaita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "鋼矢板の設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Gridofyaita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Txt_gm14 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Txt_gm13 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Txt_gm19 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_gm12 As TextBox
    Friend WithEvents Label227 As Label
    Friend WithEvents Gridofyaita As AEC_GRID
    Friend WithEvents Btn_Cancel As Button
    Friend WithEvents Btn_OK As Button
    Friend WithEvents Txt_gm18 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_gm15 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Lbl_yaita01 As Label
End Class
