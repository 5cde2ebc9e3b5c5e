<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabMsk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabMsk))
        Me.Tab_C010 = New System.Windows.Forms.TabControl()
        Me.Tab_P100 = New System.Windows.Forms.TabPage()
        Me.Pnl0800_Tool = New System.Windows.Forms.Panel()
        Me.Btn0902_Showall = New System.Windows.Forms.Button()
        Me.Btn0901_Rdn = New System.Windows.Forms.Button()
        Me.Btn0900_Exp = New System.Windows.Forms.Button()
        Me.Btn_Pic3D = New System.Windows.Forms.Button()
        Me.Bt_Help080 = New System.Windows.Forms.Button()
        Me.Pic_Msk = New System.Windows.Forms.PictureBox()
        Me.Pnl0800 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C010.SuspendLayout()
        Me.Tab_P100.SuspendLayout()
        Me.Pnl0800_Tool.SuspendLayout()
        CType(Me.Pic_Msk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C010
        '
        Me.Tab_C010.Controls.Add(Me.Tab_P100)
        Me.Tab_C010.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C010.Location = New System.Drawing.Point(53, 34)
        Me.Tab_C010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C010.Name = "Tab_C010"
        Me.Tab_C010.SelectedIndex = 0
        Me.Tab_C010.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C010.TabIndex = 19
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.Pnl0800_Tool)
        Me.Tab_P100.Controls.Add(Me.Btn_Pic3D)
        Me.Tab_P100.Controls.Add(Me.Bt_Help080)
        Me.Tab_P100.Controls.Add(Me.Pic_Msk)
        Me.Tab_P100.Controls.Add(Me.Pnl0800)
        Me.Tab_P100.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P100.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "検討模式図"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'Pnl0800_Tool
        '
        Me.Pnl0800_Tool.BackColor = System.Drawing.Color.Black
        Me.Pnl0800_Tool.Controls.Add(Me.Btn0902_Showall)
        Me.Pnl0800_Tool.Controls.Add(Me.Btn0901_Rdn)
        Me.Pnl0800_Tool.Controls.Add(Me.Btn0900_Exp)
        Me.Pnl0800_Tool.Location = New System.Drawing.Point(15, 487)
        Me.Pnl0800_Tool.Name = "Pnl0800_Tool"
        Me.Pnl0800_Tool.Size = New System.Drawing.Size(78, 26)
        Me.Pnl0800_Tool.TabIndex = 88
        '
        'Btn0902_Showall
        '
        Me.Btn0902_Showall.Image = CType(resources.GetObject("Btn0902_Showall.Image"), System.Drawing.Image)
        Me.Btn0902_Showall.Location = New System.Drawing.Point(52, 1)
        Me.Btn0902_Showall.Name = "Btn0902_Showall"
        Me.Btn0902_Showall.Size = New System.Drawing.Size(24, 24)
        Me.Btn0902_Showall.TabIndex = 75
        Me.Btn0902_Showall.TabStop = False
        Me.Btn0902_Showall.UseVisualStyleBackColor = True
        '
        'Btn0901_Rdn
        '
        Me.Btn0901_Rdn.BackColor = System.Drawing.Color.Black
        Me.Btn0901_Rdn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn0901_Rdn.Image = CType(resources.GetObject("Btn0901_Rdn.Image"), System.Drawing.Image)
        Me.Btn0901_Rdn.Location = New System.Drawing.Point(27, 1)
        Me.Btn0901_Rdn.Name = "Btn0901_Rdn"
        Me.Btn0901_Rdn.Size = New System.Drawing.Size(24, 24)
        Me.Btn0901_Rdn.TabIndex = 74
        Me.Btn0901_Rdn.TabStop = False
        Me.Btn0901_Rdn.UseVisualStyleBackColor = False
        '
        'Btn0900_Exp
        '
        Me.Btn0900_Exp.Image = CType(resources.GetObject("Btn0900_Exp.Image"), System.Drawing.Image)
        Me.Btn0900_Exp.Location = New System.Drawing.Point(2, 1)
        Me.Btn0900_Exp.Name = "Btn0900_Exp"
        Me.Btn0900_Exp.Size = New System.Drawing.Size(24, 24)
        Me.Btn0900_Exp.TabIndex = 73
        Me.Btn0900_Exp.TabStop = False
        Me.Btn0900_Exp.UseVisualStyleBackColor = True
        '
        'Btn_Pic3D
        '
        Me.Btn_Pic3D.Location = New System.Drawing.Point(792, 53)
        Me.Btn_Pic3D.Name = "Btn_Pic3D"
        Me.Btn_Pic3D.Size = New System.Drawing.Size(111, 41)
        Me.Btn_Pic3D.TabIndex = 21
        Me.Btn_Pic3D.Text = "3D表示"
        Me.Btn_Pic3D.UseVisualStyleBackColor = True
        '
        'Bt_Help080
        '
        Me.Bt_Help080.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help080.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help080.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help080.Name = "Bt_Help080"
        Me.Bt_Help080.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help080.TabIndex = 20
        Me.Bt_Help080.Text = "ヘルプ"
        Me.Bt_Help080.UseVisualStyleBackColor = True
        '
        'Pic_Msk
        '
        Me.Pic_Msk.BackColor = System.Drawing.Color.Black
        Me.Pic_Msk.Location = New System.Drawing.Point(13, 39)
        Me.Pic_Msk.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Msk.Name = "Pic_Msk"
        Me.Pic_Msk.Size = New System.Drawing.Size(903, 476)
        Me.Pic_Msk.TabIndex = 19
        Me.Pic_Msk.TabStop = False
        '
        'Pnl0800
        '
        Me.Pnl0800.Location = New System.Drawing.Point(13, 39)
        Me.Pnl0800.Name = "Pnl0800"
        Me.Pnl0800.Size = New System.Drawing.Size(903, 476)
        Me.Pnl0800.TabIndex = 89
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 663)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1151, 22)
        Me.StatusStrip1.TabIndex = 26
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
        Me.tssl2.Size = New System.Drawing.Size(1012, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTabMsk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1151, 685)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C010)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTabMsk"
        Me.Text = "模式図"
        Me.Tab_C010.ResumeLayout(False)
        Me.Tab_P100.ResumeLayout(False)
        Me.Pnl0800_Tool.ResumeLayout(False)
        CType(Me.Pic_Msk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tab_C010 As TabControl
    Friend WithEvents Tab_P100 As TabPage
    Friend WithEvents Pnl0800_Tool As Panel
    Friend WithEvents Btn0902_Showall As Button
    Friend WithEvents Btn0901_Rdn As Button
    Friend WithEvents Btn0900_Exp As Button
    Friend WithEvents Btn_Pic3D As Button
    Friend WithEvents Bt_Help080 As Button
    Friend WithEvents Pic_Msk As PictureBox
    Friend WithEvents Pnl0800 As Panel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tssl1 As ToolStripStatusLabel
    Friend WithEvents tssl2 As ToolStripStatusLabel
End Class
