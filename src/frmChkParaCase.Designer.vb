<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChkParaCase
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Lbl_TotalCase = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(658, 550)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(103, 32)
        Me.Bt_OK.TabIndex = 22
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Lbl_TotalCase
        '
        Me.Lbl_TotalCase.AutoSize = True
        Me.Lbl_TotalCase.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TotalCase.Location = New System.Drawing.Point(18, 547)
        Me.Lbl_TotalCase.Name = "Lbl_TotalCase"
        Me.Lbl_TotalCase.Size = New System.Drawing.Size(175, 31)
        Me.Lbl_TotalCase.TabIndex = 23
        Me.Lbl_TotalCase.Text = "合計  111ケース"
        '
        'frmChkParaCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lbl_TotalCase)
        Me.Controls.Add(Me.Bt_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmChkParaCase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "総当たり計算ケースの確認"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Lbl_TotalCase As Label
    Private tabControl As System.Windows.Forms.TabControl
End Class
