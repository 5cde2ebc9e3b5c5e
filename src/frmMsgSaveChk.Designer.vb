<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgSaveChk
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CB_Yes = New System.Windows.Forms.Button()
        Me.CB_No = New System.Windows.Forms.Button()
        Me.CB_Cancel = New System.Windows.Forms.Button()
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_Yes
        '
        Me.CB_Yes.Location = New System.Drawing.Point(28, 80)
        Me.CB_Yes.Name = "CB_Yes"
        Me.CB_Yes.Size = New System.Drawing.Size(92, 26)
        Me.CB_Yes.TabIndex = 0
        Me.CB_Yes.Text = "はい"
        '
        'CB_No
        '
        Me.CB_No.Location = New System.Drawing.Point(126, 80)
        Me.CB_No.Name = "CB_No"
        Me.CB_No.Size = New System.Drawing.Size(92, 26)
        Me.CB_No.TabIndex = 1
        Me.CB_No.Text = "いいえ"
        '
        'CB_Cancel
        '
        Me.CB_Cancel.Location = New System.Drawing.Point(224, 80)
        Me.CB_Cancel.Name = "CB_Cancel"
        Me.CB_Cancel.Size = New System.Drawing.Size(92, 26)
        Me.CB_Cancel.TabIndex = 2
        Me.CB_Cancel.Text = "キャンセル"
        '
        'Lbl_gm
        '
        Me.Lbl_gm.Location = New System.Drawing.Point(69, 14)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(260, 50)
        Me.Lbl_gm.TabIndex = 3
        Me.Lbl_gm.Text = "データが変更されています。" & vbCrLf & "保存しますか？"
        '
        'Pic_gm01
        '
        Me.Pic_gm01.Image = System.Drawing.SystemIcons.Question.ToBitmap()
        Me.Pic_gm01.Location = New System.Drawing.Point(14, 14)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.Size = New System.Drawing.Size(40, 40)
        Me.Pic_gm01.TabIndex = 4
        Me.Pic_gm01.TabStop = False
        '
        'frmMsgSaveChk
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.CB_Cancel
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ClientSize = New System.Drawing.Size(344, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.CB_Yes)
        Me.Controls.Add(Me.CB_No)
        Me.Controls.Add(Me.CB_Cancel)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Pic_gm01)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmMsgSaveChk"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "確認"
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CB_Yes As Button
    Public WithEvents CB_No As Button
    Public WithEvents CB_Cancel As Button
    Public WithEvents Lbl_gm As Label
    Public WithEvents Pic_gm01 As PictureBox
End Class
