<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSrial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSrial))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.fraInfo = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPcno = New System.Windows.Forms.TextBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.lblPass = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.GrpMode = New System.Windows.Forms.GroupBox()
        Me.RdoMode4 = New System.Windows.Forms.RadioButton()
        Me.RdoMode3 = New System.Windows.Forms.RadioButton()
        Me.RdoMode2 = New System.Windows.Forms.RadioButton()
        Me.RdoMode1 = New System.Windows.Forms.RadioButton()
        Me.GrpSrial = New System.Windows.Forms.GroupBox()
        Me.TxtSrial = New System.Windows.Forms.TextBox()
        Me.LblSrial = New System.Windows.Forms.Label()
        Me.Avoid = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.fraInfo.SuspendLayout()
        Me.GrpMode.SuspendLayout()
        Me.GrpSrial.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(268, 253)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(195, 34)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType(System.Windows.Forms.AnchorStyles.None, System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 26)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType(System.Windows.Forms.AnchorStyles.None, System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 4)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 26)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'fraInfo
        '
        Me.fraInfo.Controls.Add(Me.Label1)
        Me.fraInfo.Controls.Add(Me.txtPcno)
        Me.fraInfo.Controls.Add(Me.txtPass)
        Me.fraInfo.Controls.Add(Me.lblPass)
        Me.fraInfo.Controls.Add(Me.txtID)
        Me.fraInfo.Controls.Add(Me.lblID)
        Me.fraInfo.Controls.Add(Me.txtName)
        Me.fraInfo.Controls.Add(Me.lblName)
        Me.fraInfo.Location = New System.Drawing.Point(216, 112)
        Me.fraInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.fraInfo.Name = "fraInfo"
        Me.fraInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.fraInfo.Size = New System.Drawing.Size(253, 132)
        Me.fraInfo.TabIndex = 6
        Me.fraInfo.TabStop = False
        Me.fraInfo.Text = "認証情報"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 105)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "識別番号"
        '
        'txtPcno
        '
        Me.txtPcno.Enabled = False
        Me.txtPcno.Location = New System.Drawing.Point(84, 101)
        Me.txtPcno.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPcno.Name = "txtPcno"
        Me.txtPcno.Size = New System.Drawing.Size(140, 22)
        Me.txtPcno.TabIndex = 10
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(84, 76)
        Me.txtPass.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(140, 22)
        Me.txtPass.TabIndex = 2
        '
        'lblPass
        '
        Me.lblPass.AutoSize = True
        Me.lblPass.Location = New System.Drawing.Point(8, 80)
        Me.lblPass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(64, 15)
        Me.lblPass.TabIndex = 5
        Me.lblPass.Text = "パスワード"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(84, 50)
        Me.txtID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(140, 22)
        Me.txtID.TabIndex = 1
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(8, 54)
        Me.lblID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(69, 15)
        Me.lblID.TabIndex = 3
        Me.lblID.Text = "ユーザーID"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(84, 25)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(140, 22)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(8, 29)
        Me.lblName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(67, 15)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "利用者名"
        '
        'GrpMode
        '
        Me.GrpMode.Controls.Add(Me.RdoMode4)
        Me.GrpMode.Controls.Add(Me.RdoMode3)
        Me.GrpMode.Controls.Add(Me.RdoMode2)
        Me.GrpMode.Controls.Add(Me.RdoMode1)
        Me.GrpMode.Location = New System.Drawing.Point(18, 112)
        Me.GrpMode.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpMode.Name = "GrpMode"
        Me.GrpMode.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpMode.Size = New System.Drawing.Size(189, 132)
        Me.GrpMode.TabIndex = 5
        Me.GrpMode.TabStop = False
        Me.GrpMode.Text = "認証方法"
        '
        'RdoMode4
        '
        Me.RdoMode4.AutoSize = True
        Me.RdoMode4.Location = New System.Drawing.Point(27, 22)
        Me.RdoMode4.Margin = New System.Windows.Forms.Padding(4)
        Me.RdoMode4.Name = "RdoMode4"
        Me.RdoMode4.Size = New System.Drawing.Size(70, 19)
        Me.RdoMode4.TabIndex = 3
        Me.RdoMode4.TabStop = True
        Me.RdoMode4.Text = "評価版"
        Me.RdoMode4.UseVisualStyleBackColor = True
        '
        'RdoMode3
        '
        Me.RdoMode3.AutoSize = True
        Me.RdoMode3.Location = New System.Drawing.Point(27, 49)
        Me.RdoMode3.Margin = New System.Windows.Forms.Padding(4)
        Me.RdoMode3.Name = "RdoMode3"
        Me.RdoMode3.Size = New System.Drawing.Size(131, 19)
        Me.RdoMode3.TabIndex = 2
        Me.RdoMode3.TabStop = True
        Me.RdoMode3.Text = "インターネット認証"
        Me.RdoMode3.UseVisualStyleBackColor = True
        '
        'RdoMode2
        '
        Me.RdoMode2.AutoSize = True
        Me.RdoMode2.Location = New System.Drawing.Point(57, 102)
        Me.RdoMode2.Margin = New System.Windows.Forms.Padding(4)
        Me.RdoMode2.Name = "RdoMode2"
        Me.RdoMode2.Size = New System.Drawing.Size(90, 19)
        Me.RdoMode2.TabIndex = 1
        Me.RdoMode2.TabStop = True
        Me.RdoMode2.Text = "ネットワーク"
        Me.RdoMode2.UseVisualStyleBackColor = True
        Me.RdoMode2.Visible = False
        '
        'RdoMode1
        '
        Me.RdoMode1.AutoSize = True
        Me.RdoMode1.Location = New System.Drawing.Point(57, 75)
        Me.RdoMode1.Margin = New System.Windows.Forms.Padding(4)
        Me.RdoMode1.Name = "RdoMode1"
        Me.RdoMode1.Size = New System.Drawing.Size(101, 19)
        Me.RdoMode1.TabIndex = 0
        Me.RdoMode1.TabStop = True
        Me.RdoMode1.Text = "スタンドアロン"
        Me.RdoMode1.UseVisualStyleBackColor = True
        Me.RdoMode1.Visible = False
        '
        'GrpSrial
        '
        Me.GrpSrial.Controls.Add(Me.TxtSrial)
        Me.GrpSrial.Controls.Add(Me.LblSrial)
        Me.GrpSrial.Location = New System.Drawing.Point(16, 42)
        Me.GrpSrial.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpSrial.Name = "GrpSrial"
        Me.GrpSrial.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpSrial.Size = New System.Drawing.Size(451, 62)
        Me.GrpSrial.TabIndex = 4
        Me.GrpSrial.TabStop = False
        '
        'TxtSrial
        '
        Me.TxtSrial.Location = New System.Drawing.Point(105, 23)
        Me.TxtSrial.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSrial.MaxLength = 12
        Me.TxtSrial.Name = "TxtSrial"
        Me.TxtSrial.Size = New System.Drawing.Size(297, 22)
        Me.TxtSrial.TabIndex = 0
        '
        'LblSrial
        '
        Me.LblSrial.AutoSize = True
        Me.LblSrial.Location = New System.Drawing.Point(24, 27)
        Me.LblSrial.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSrial.Name = "LblSrial"
        Me.LblSrial.Size = New System.Drawing.Size(69, 15)
        Me.LblSrial.TabIndex = 0
        Me.LblSrial.Text = "シリアルNo"
        '
        'Avoid
        '
        Me.Avoid.Anchor = CType(System.Windows.Forms.AnchorStyles.None, System.Windows.Forms.AnchorStyles)
        Me.Avoid.Location = New System.Drawing.Point(19, 258)
        Me.Avoid.Margin = New System.Windows.Forms.Padding(4)
        Me.Avoid.Name = "Avoid"
        Me.Avoid.Size = New System.Drawing.Size(89, 26)
        Me.Avoid.TabIndex = 7
        Me.Avoid.Text = "認証回避"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(35, 301)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(274, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "「認証回避」はスタンダードプランのみ有効です"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(134, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 27)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "ユーザー登録画面"
        '
        'FrmSrial
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(483, 327)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Avoid)
        Me.Controls.Add(Me.fraInfo)
        Me.Controls.Add(Me.GrpMode)
        Me.Controls.Add(Me.GrpSrial)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSrial"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ユーザー登録"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.fraInfo.ResumeLayout(False)
        Me.fraInfo.PerformLayout()
        Me.GrpMode.ResumeLayout(False)
        Me.GrpMode.PerformLayout()
        Me.GrpSrial.ResumeLayout(False)
        Me.GrpSrial.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents fraInfo As GroupBox
    Friend WithEvents txtPass As TextBox
    Friend WithEvents lblPass As Label
    Friend WithEvents txtID As TextBox
    Friend WithEvents lblID As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents lblName As Label
    Friend WithEvents GrpMode As GroupBox
    Friend WithEvents RdoMode3 As RadioButton
    Friend WithEvents RdoMode2 As RadioButton
    Friend WithEvents RdoMode1 As RadioButton
    Friend WithEvents GrpSrial As GroupBox
    Friend WithEvents TxtSrial As TextBox
    Friend WithEvents LblSrial As Label
    Friend WithEvents Avoid As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPcno As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents RdoMode4 As RadioButton
    Friend WithEvents Label3 As Label
End Class
