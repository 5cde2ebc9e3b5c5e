<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgChkPrstCase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsgChkPrstCase))
        Me.Btn_Chk_PrstJkn = New System.Windows.Forms.Button()
        Me.CB_No = New System.Windows.Forms.Button()
        Me.CB_Yes = New System.Windows.Forms.Button()
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Chk_PrstJkn
        '
        Me.Btn_Chk_PrstJkn.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Chk_PrstJkn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Chk_PrstJkn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Chk_PrstJkn.Location = New System.Drawing.Point(14, 80)
        Me.Btn_Chk_PrstJkn.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Chk_PrstJkn.Name = "Btn_Chk_PrstJkn"
        Me.Btn_Chk_PrstJkn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Chk_PrstJkn.Size = New System.Drawing.Size(135, 40)
        Me.Btn_Chk_PrstJkn.TabIndex = 24
        Me.Btn_Chk_PrstJkn.Text = "入力条件チェック"
        Me.Btn_Chk_PrstJkn.UseVisualStyleBackColor = False
        '
        'CB_No
        '
        Me.CB_No.BackColor = System.Drawing.SystemColors.Control
        Me.CB_No.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_No.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_No.Location = New System.Drawing.Point(293, 87)
        Me.CB_No.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_No.Name = "CB_No"
        Me.CB_No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_No.Size = New System.Drawing.Size(92, 26)
        Me.CB_No.TabIndex = 23
        Me.CB_No.Text = "いいえ"
        Me.CB_No.UseVisualStyleBackColor = False
        '
        'CB_Yes
        '
        Me.CB_Yes.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Yes.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Yes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Yes.Location = New System.Drawing.Point(187, 87)
        Me.CB_Yes.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Yes.Name = "CB_Yes"
        Me.CB_Yes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Yes.Size = New System.Drawing.Size(98, 26)
        Me.CB_Yes.TabIndex = 22
        Me.CB_Yes.Text = "はい"
        Me.CB_Yes.UseVisualStyleBackColor = False
        '
        'Lbl_gm
        '
        Me.Lbl_gm.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_gm.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_gm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Lbl_gm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_gm.Location = New System.Drawing.Point(72, 20)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_gm.Size = New System.Drawing.Size(313, 44)
        Me.Lbl_gm.TabIndex = 21
        Me.Lbl_gm.Text = "指定したケースの入力条件を画面に読み込みます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "よろしいですか?"
        '
        'Pic_gm01
        '
        Me.Pic_gm01.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm01.Image = CType(resources.GetObject("Pic_gm01.Image"), System.Drawing.Image)
        Me.Pic_gm01.Location = New System.Drawing.Point(14, 18)
        Me.Pic_gm01.Margin = New System.Windows.Forms.Padding(5)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm01.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm01.TabIndex = 20
        Me.Pic_gm01.TabStop = False
        '
        'frmMsgChkPrstCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 130)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Chk_PrstJkn)
        Me.Controls.Add(Me.CB_No)
        Me.Controls.Add(Me.CB_Yes)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Pic_gm01)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMsgChkPrstCase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "確認"
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Btn_Chk_PrstJkn As Button
    Public WithEvents CB_No As Button
    Public WithEvents CB_Yes As Button
    Public WithEvents Lbl_gm As Label
    Public WithEvents Pic_gm01 As PictureBox
End Class
