<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRslt_Para
    Inherits ModalForm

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PrstTabCon = New System.Windows.Forms.TabControl()
        Me.Chk_DspRslt = New System.Windows.Forms.CheckBox()
        Me.Btn_ReadCase = New System.Windows.Forms.Button()
        Me.Bt_Help = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Lbl_TotalCase = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PrstTabCon
        '
        Me.PrstTabCon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrstTabCon.Location = New System.Drawing.Point(12, 12)
        Me.PrstTabCon.Name = "PrstTabCon"
        Me.PrstTabCon.SelectedIndex = 0
        Me.PrstTabCon.Size = New System.Drawing.Size(1156, 560)
        Me.PrstTabCon.TabIndex = 0
        '
        'Chk_DspRslt
        '
        Me.Chk_DspRslt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_DspRslt.AutoSize = True
        Me.Chk_DspRslt.Location = New System.Drawing.Point(220, 590)
        Me.Chk_DspRslt.Name = "Chk_DspRslt"
        Me.Chk_DspRslt.TabIndex = 1
        Me.Chk_DspRslt.Text = "照査OKのみ表示"
        '
        'Btn_ReadCase
        '
        Me.Btn_ReadCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_ReadCase.Location = New System.Drawing.Point(760, 584)
        Me.Btn_ReadCase.Name = "Btn_ReadCase"
        Me.Btn_ReadCase.Size = New System.Drawing.Size(190, 32)
        Me.Btn_ReadCase.TabIndex = 2
        Me.Btn_ReadCase.Text = "選択ケースの入力条件読込"
        '
        'Bt_Help
        '
        Me.Bt_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Help.Location = New System.Drawing.Point(960, 584)
        Me.Bt_Help.Name = "Bt_Help"
        Me.Bt_Help.Size = New System.Drawing.Size(95, 32)
        Me.Bt_Help.TabIndex = 3
        Me.Bt_Help.Text = "ヘルプ"
        '
        'Btn_Close
        '
        Me.Btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Close.Location = New System.Drawing.Point(1065, 584)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(103, 32)
        Me.Btn_Close.TabIndex = 4
        Me.Btn_Close.Text = "閉じる"
        '
        'Lbl_TotalCase
        '
        Me.Lbl_TotalCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_TotalCase.AutoSize = True
        Me.Lbl_TotalCase.Location = New System.Drawing.Point(14, 592)
        Me.Lbl_TotalCase.Name = "Lbl_TotalCase"
        Me.Lbl_TotalCase.TabIndex = 5
        '
        'frmRslt_Para
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1180, 630)
        Me.ControlBox = False
        Me.Controls.Add(Me.PrstTabCon)
        Me.Controls.Add(Me.Chk_DspRslt)
        Me.Controls.Add(Me.Btn_ReadCase)
        Me.Controls.Add(Me.Bt_Help)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Lbl_TotalCase)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmRslt_Para"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "総当たり計算の結果"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrstTabCon As System.Windows.Forms.TabControl
    Friend WithEvents Chk_DspRslt As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_ReadCase As System.Windows.Forms.Button
    Friend WithEvents Bt_Help As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Lbl_TotalCase As System.Windows.Forms.Label
End Class
