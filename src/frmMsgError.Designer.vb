<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgError
#Region "Windows フォーム デザイナーで生成されたコード "
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
	Public WithEvents Lbl_gm As System.Windows.Forms.Label
    Public WithEvents Pic_gm01 As System.Windows.Forms.PictureBox
    Public WithEvents CB_Exit As System.Windows.Forms.Button
    Public WithEvents CB_Help As System.Windows.Forms.Button
    Public WithEvents Pic_gm00 As System.Windows.Forms.PictureBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsgError))
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        Me.CB_Exit = New System.Windows.Forms.Button()
        Me.CB_Help = New System.Windows.Forms.Button()
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_gm
        '
        Me.Lbl_gm.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_gm.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_gm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_gm.Location = New System.Drawing.Point(76, 18)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_gm.Size = New System.Drawing.Size(201, 44)
        Me.Lbl_gm.TabIndex = 1
        Me.Lbl_gm.Text = "杭本数が設定されていません"
        '
        'Pic_gm01
        '
        Me.Pic_gm01.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm01.Image = CType(resources.GetObject("Pic_gm01.Image"), System.Drawing.Image)
        Me.Pic_gm01.Location = New System.Drawing.Point(19, 13)
        Me.Pic_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm01.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm01.TabIndex = 5
        Me.Pic_gm01.TabStop = False
        '
        'CB_Exit
        '
        Me.CB_Exit.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Exit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Exit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Exit.Location = New System.Drawing.Point(16, 82)
        Me.CB_Exit.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Exit.Name = "CB_Exit"
        Me.CB_Exit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Exit.Size = New System.Drawing.Size(119, 26)
        Me.CB_Exit.TabIndex = 7
        Me.CB_Exit.Text = "OK"
        Me.CB_Exit.UseVisualStyleBackColor = False
        '
        'CB_Help
        '
        Me.CB_Help.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Help.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Help.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Help.Location = New System.Drawing.Point(152, 82)
        Me.CB_Help.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Help.Name = "CB_Help"
        Me.CB_Help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Help.Size = New System.Drawing.Size(119, 26)
        Me.CB_Help.TabIndex = 6
        Me.CB_Help.Text = "ヘルプ"
        Me.CB_Help.UseVisualStyleBackColor = False
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm00.Image = CType(resources.GetObject("Pic_gm00.Image"), System.Drawing.Image)
        Me.Pic_gm00.Location = New System.Drawing.Point(19, 13)
        Me.Pic_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm00.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm00.TabIndex = 8
        Me.Pic_gm00.TabStop = False
        '
        'frmMsgError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 121)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pic_gm00)
        Me.Controls.Add(Me.CB_Exit)
        Me.Controls.Add(Me.CB_Help)
        Me.Controls.Add(Me.Pic_gm01)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMsgError"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmError"
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
