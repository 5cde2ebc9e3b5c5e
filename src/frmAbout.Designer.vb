<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.Pic_Icon = New System.Windows.Forms.PictureBox()
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Lbl_Ver = New System.Windows.Forms.Label()
        Me.Lbl_License = New System.Windows.Forms.Label()
        Me.Btn_Srial = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Icon
        '
        Me.Pic_Icon.Image = System.Drawing.SystemIcons.Information.ToBitmap()
        Me.Pic_Icon.Location = New System.Drawing.Point(16, 16)
        Me.Pic_Icon.Name = "Pic_Icon"
        Me.Pic_Icon.Size = New System.Drawing.Size(40, 40)
        Me.Pic_Icon.TabIndex = 0
        Me.Pic_Icon.TabStop = False
        '
        'Lbl_Name
        '
        Me.Lbl_Name.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Name.Location = New System.Drawing.Point(72, 16)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(300, 26)
        Me.Lbl_Name.TabIndex = 1
        Me.Lbl_Name.Text = "鋼管式防波堤4"
        '
        'Lbl_Ver
        '
        Me.Lbl_Ver.Location = New System.Drawing.Point(72, 50)
        Me.Lbl_Ver.Name = "Lbl_Ver"
        Me.Lbl_Ver.Size = New System.Drawing.Size(300, 22)
        Me.Lbl_Ver.TabIndex = 2
        '
        'Lbl_License
        '
        Me.Lbl_License.Location = New System.Drawing.Point(72, 80)
        Me.Lbl_License.Name = "Lbl_License"
        Me.Lbl_License.Size = New System.Drawing.Size(300, 22)
        Me.Lbl_License.TabIndex = 3
        '
        'Btn_Srial
        '
        Me.Btn_Srial.Location = New System.Drawing.Point(140, 120)
        Me.Btn_Srial.Name = "Btn_Srial"
        Me.Btn_Srial.Size = New System.Drawing.Size(120, 28)
        Me.Btn_Srial.TabIndex = 4
        Me.Btn_Srial.Text = "ユーザー登録"
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(268, 120)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(100, 28)
        Me.Btn_OK.TabIndex = 5
        Me.Btn_OK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.Btn_OK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Btn_OK
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ClientSize = New System.Drawing.Size(384, 164)
        Me.Controls.Add(Me.Pic_Icon)
        Me.Controls.Add(Me.Lbl_Name)
        Me.Controls.Add(Me.Lbl_Ver)
        Me.Controls.Add(Me.Lbl_License)
        Me.Controls.Add(Me.Btn_Srial)
        Me.Controls.Add(Me.Btn_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Pic_Icon As PictureBox
    Public WithEvents Lbl_Name As Label
    Public WithEvents Lbl_Ver As Label
    Public WithEvents Lbl_License As Label
    Public WithEvents Btn_Srial As Button
    Public WithEvents Btn_OK As Button
End Class
