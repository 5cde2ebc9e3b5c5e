Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.ShapeContainer25.Name = "ShapeContainer25"
        Me.ShapeContainer25.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg206})
        Me.ShapeContainer25.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer25.TabIndex = 20
        Me.ShapeContainer25.TabStop = False
        '
        'Lin_CWg206
        '
        Me.Lin_CWg206.Name = "Lin_CWg206"
        Me.Lin_CWg206.X1 = 0
        Me.Lin_CWg206.X2 = 200
        Me.Lin_CWg206.Y1 = 20
        Me.Lin_CWg206.Y2 = 0
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Lbl_cwg132)
        Me.Panel160.Controls.Add(Me.Lbl_cwg131)
        Me.Panel160.Controls.Add(Me.Lbl_cwg130)
        Me.Panel160.Controls.Add(Me.ShapeContainer14)
        Me.Panel160.Location = New System.Drawing.Point(143, 198)
        Me.Panel160.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(202, 23)
        Me.Panel160.TabIndex = 55
        '
        'Lbl_cwg132
        '
        Me.Lbl_cwg132.AutoSize = True
        Me.Lbl_cwg132.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg132.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg132.Name = "Lbl_cwg132"
        Me.Lbl_cwg132.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg132.TabIndex = 16
        Me.Lbl_cwg132.Text = "1.000"
        '
        'Lbl_cwg131
        '
        Me.Lbl_cwg131.AutoSize = True
        Me.Lbl_cwg131.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg131.Name = "Lbl_cwg131"
        Me.Lbl_cwg131.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg131.TabIndex = 15
        Me.Lbl_cwg131.Text = "≦"
        '
        'Lbl_cwg130
        '
        Me.Lbl_cwg130.AutoSize = True
        Me.Lbl_cwg130.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg130.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg130.Name = "Lbl_cwg130"
        Me.Lbl_cwg130.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg130.TabIndex = 14
        Me.Lbl_cwg130.Text = "*.***"
        '
        'ShapeContainer14
        '
        Me.ShapeContainer14.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer14.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer14.Name = "ShapeContainer14"
        Me.ShapeContainer14.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg106})
        Me.ShapeContainer14.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer14.TabIndex = 17
        Me.ShapeContainer14.TabStop = False
        '
        'Lin_CWg106
        '
        Me.Lin_CWg106.Name = "Lin_CWg106"
        Me.Lin_CWg106.X1 = 0
        Me.Lin_CWg106.X2 = 200
        Me.Lin_CWg106.Y1 = 20
        Me.Lin_CWg106.Y2 = 0
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Lbl_cwg223)
        Me.Panel153.Controls.Add(Me.Lbl_cwg222)
        Me.Panel153.Controls.Add(Me.Lbl_cwg221)
        Me.Panel153.Controls.Add(Me.ShapeContainer22)
        Me.Panel153.Location = New System.Drawing.Point(344, 132)
        Me.Panel153.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(202, 23)
        Me.Panel153.TabIndex = 54
        '
        'Lbl_cwg223
        '
        Me.Lbl_cwg223.AutoSize = True
        Me.Lbl_cwg223.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg223.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg223.Name = "Lbl_cwg223"
        Me.Lbl_cwg223.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg223.TabIndex = 19
        Me.Lbl_cwg223.Text = "1.000"
        '
        'Lbl_cwg222
        '
        Me.Lbl_cwg222.AutoSize = True
        Me.Lbl_cwg222.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg222.Name = "Lbl_cwg222"
        Me.Lbl_cwg222.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg222.TabIndex = 18
        Me.Lbl_cwg222.Text = "≦"
        '
        'Lbl_cwg221
        '
        Me.Lbl_cwg221.AutoSize = True
        Me.Lbl_cwg221.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg221.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg221.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg221.Name = "Lbl_cwg221"
        Me.Lbl_cwg221.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg221.TabIndex = 17
        Me.Lbl_cwg221.Text = "*.***"
        '
        'ShapeContainer22
        '
        Me.ShapeContainer22.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer22.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer22.Name = "ShapeContainer22"
        Me.ShapeContainer22.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg203})
        Me.ShapeContainer22.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer22.TabIndex = 20
        Me.ShapeContainer22.TabStop = False
        '
        'Lin_CWg203
        '
        Me.Lin_CWg203.Name = "Lin_CWg203"
        Me.Lin_CWg203.X1 = 0
        Me.Lin_CWg203.X2 = 200
        Me.Lin_CWg203.Y1 = 20
        Me.Lin_CWg203.Y2 = 0
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Lbl_cwg123)
        Me.Panel154.Controls.Add(Me.Lbl_cwg122)
        Me.Panel154.Controls.Add(Me.Lbl_cwg121)
        Me.Panel154.Controls.Add(Me.ShapeContainer17)
        Me.Panel154.Location = New System.Drawing.Point(143, 132)
        Me.Panel154.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(202, 23)
        Me.Panel154.TabIndex = 53
        '
        'Lbl_cwg123
        '
        Me.Lbl_cwg123.AutoSize = True
        Me.Lbl_cwg123.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg123.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg123.Name = "Lbl_cwg123"
        Me.Lbl_cwg123.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg123.TabIndex = 16
        Me.Lbl_cwg123.Text = "1.000"
        '
        'Lbl_cwg122
        '
        Me.Lbl_cwg122.AutoSize = True
        Me.Lbl_cwg122.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg122.Name = "Lbl_cwg122"
        Me.Lbl_cwg122.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg122.TabIndex = 15
        Me.Lbl_cwg122.Text = "≦"
        '
        'Lbl_cwg121
        '
        Me.Lbl_cwg121.AutoSize = True
        Me.Lbl_cwg121.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg121.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg121.Name = "Lbl_cwg121"
        Me.Lbl_cwg121.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg121.TabIndex = 14
        Me.Lbl_cwg121.Text = "*.***"
        '
        'ShapeContainer17
        '
        Me.ShapeContainer17.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer17.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer17.Name = "ShapeContainer17"
        Me.ShapeContainer17.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg103})
        Me.ShapeContainer17.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer17.TabIndex = 17
        Me.ShapeContainer17.TabStop = False
        '
        'Lin_CWg103
        '
        Me.Lin_CWg103.Name = "Lin_CWg103"
        Me.Lin_CWg103.X1 = 0
        Me.Lin_CWg103.X2 = 200
        Me.Lin_CWg103.Y1 = 20
        Me.Lin_CWg103.Y2 = 0
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.Lbl_cwg226)
        Me.Panel155.Controls.Add(Me.Lbl_cwg225)
        Me.Panel155.Controls.Add(Me.Lbl_cwg224)
        Me.Panel155.Controls.Add(Me.ShapeContainer23)
        Me.Panel155.Location = New System.Drawing.Point(344, 154)
        Me.Panel155.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(202, 23)
        Me.Panel155.TabIndex = 52
        '
        'Lbl_cwg226
        '
        Me.Lbl_cwg226.AutoSize = True
        Me.Lbl_cwg226.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg226.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg226.Name = "Lbl_cwg226"
        Me.Lbl_cwg226.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg226.TabIndex = 19
        Me.Lbl_cwg226.Text = "1.000"
        '
        'Lbl_cwg225
        '
        Me.Lbl_cwg225.AutoSize = True
        Me.Lbl_cwg225.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg225.Name = "Lbl_cwg225"
        Me.Lbl_cwg225.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg225.TabIndex = 18
        Me.Lbl_cwg225.Text = "≦"
        '
        'Lbl_cwg224
        '
        Me.Lbl_cwg224.AutoSize = True
        Me.Lbl_cwg224.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg224.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg224.Name = "Lbl_cwg224"
        Me.Lbl_cwg224.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg224.TabIndex = 17
        Me.Lbl_cwg224.Text = "*.***"
        '
        'ShapeContainer23
        '
        Me.ShapeContainer23.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer23.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer23.Name = "ShapeContainer23"
        Me.ShapeContainer23.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg204})
        Me.ShapeContainer23.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer23.TabIndex = 20
        Me.ShapeContainer23.TabStop = False
        '
        'Lin_CWg204
        '
        Me.Lin_CWg204.Name = "Lin_CWg204"
        Me.Lin_CWg204.X1 = 0
        Me.Lin_CWg204.X2 = 200
        Me.Lin_CWg204.Y1 = 20
        Me.Lin_CWg204.Y2 = 0
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Lbl_cwg126)
        Me.Panel156.Controls.Add(Me.Lbl_cwg125)
        Me.Panel156.Controls.Add(Me.Lbl_cwg124)
        Me.Panel156.Controls.Add(Me.ShapeContainer16)
        Me.Panel156.Location = New System.Drawing.Point(143, 154)
        Me.Panel156.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(202, 23)
        Me.Panel156.TabIndex = 51
        '
        'Lbl_cwg126
        '
        Me.Lbl_cwg126.AutoSize = True
        Me.Lbl_cwg126.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg126.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg126.Name = "Lbl_cwg126"
        Me.Lbl_cwg126.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg126.TabIndex = 16
        Me.Lbl_cwg126.Text = "1.000"
        '
        'Lbl_cwg125
        '
        Me.Lbl_cwg125.AutoSize = True
        Me.Lbl_cwg125.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg125.Name = "Lbl_cwg125"
        Me.Lbl_cwg125.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg125.TabIndex = 15
        Me.Lbl_cwg125.Text = "≦"
        '
        'Lbl_cwg124
        '
        Me.Lbl_cwg124.AutoSize = True
        Me.Lbl_cwg124.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg124.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg124.Name = "Lbl_cwg124"
        Me.Lbl_cwg124.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg124.TabIndex = 14
        Me.Lbl_cwg124.Text = "*.***"
        '
        'ShapeContainer16
        '
        Me.ShapeContainer16.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer16.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer16.Name = "ShapeContainer16"
        Me.ShapeContainer16.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg104})
        Me.ShapeContainer16.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer16.TabIndex = 17
        Me.ShapeContainer16.TabStop = False
        '
        'Lin_CWg104
        '
        Me.Lin_CWg104.Name = "Lin_CWg104"
        Me.Lin_CWg104.X1 = 0
        Me.Lin_CWg104.X2 = 200
        Me.Lin_CWg104.Y1 = 20
        Me.Lin_CWg104.Y2 = 0
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label77)
        Me.Panel63.Location = New System.Drawing.Point(75, 154)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(69, 23)
        Me.Panel63.TabIndex = 50
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(13, 4)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(37, 15)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "鉄筋"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label78)
        Me.Panel77.Location = New System.Drawing.Point(75, 132)
        Me.Panel77.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(69, 23)
        Me.Panel77.TabIndex = 49
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(4, 4)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(56, 15)
        Me.Label78.TabIndex = 2
        Me.Label78.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label79)
        Me.Panel88.Location = New System.Drawing.Point(49, 132)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(27, 45)
        Me.Panel88.TabIndex = 48
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(4, 2)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(19, 41)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "波の谷"
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label85)
        Me.Panel143.Location = New System.Drawing.Point(49, 88)
        Me.Panel143.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(27, 45)
        Me.Panel143.TabIndex = 47
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(3, 1)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(19, 41)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "波の山"
        '
        'Panel144
        '
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.Label86)
        Me.Panel144.Location = New System.Drawing.Point(75, 110)
        Me.Panel144.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(69, 23)
        Me.Panel144.TabIndex = 46
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(13, 4)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(37, 15)
        Me.Label86.TabIndex = 2
        Me.Label86.Text = "鉄筋"
        '
        'Panel145
        '
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel145.Controls.Add(Me.Label87)
        Me.Panel145.Location = New System.Drawing.Point(75, 88)
        Me.Panel145.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(69, 23)
        Me.Panel145.TabIndex = 45
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 4)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(56, 15)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label88)
        Me.Panel146.Location = New System.Drawing.Point(49, 198)
        Me.Panel146.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(95, 23)
        Me.Panel146.TabIndex = 44
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(17, 4)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(49, 15)
        Me.Label88.TabIndex = 2
        Me.Label88.Text = "波の谷"
        '
        'Panel147
        '
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.Label89)
        Me.Panel147.Location = New System.Drawing.Point(49, 176)
        Me.Panel147.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(95, 23)
        Me.Panel147.TabIndex = 43
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(17, 4)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(49, 15)
        Me.Label89.TabIndex = 2
        Me.Label89.Text = "波の山"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Label90)
        Me.Panel150.Location = New System.Drawing.Point(25, 176)
        Me.Panel150.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(25, 45)
        Me.Panel150.TabIndex = 42
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(3, 1)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(16, 40)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "せん断"
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Label91)
        Me.Panel151.Location = New System.Drawing.Point(25, 88)
        Me.Panel151.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(25, 89)
        Me.Panel151.TabIndex = 41
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(1, 32)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(21, 36)
        Me.Label91.TabIndex = 2
        Me.Label91.Text = "曲げ"
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Lbl_tit02)
        Me.Panel152.Location = New System.Drawing.Point(1, 88)
        Me.Panel152.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(25, 133)
        Me.Panel152.TabIndex = 40
        '
        'Lbl_tit02
        '
        Me.Lbl_tit02.Location = New System.Drawing.Point(1, 39)
        Me.Lbl_tit02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_tit02.Name = "Lbl_tit02"
        Me.Lbl_tit02.Size = New System.Drawing.Size(20, 62)
        Me.Lbl_tit02.TabIndex = 2
        Me.Lbl_tit02.Text = "疲労限界"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Lbl_cwg214)
        Me.Panel51.Controls.Add(Me.Lbl_cwg213)
        Me.Panel51.Controls.Add(Me.Lbl_cwg212)
        Me.Panel51.Controls.Add(Me.ShapeContainer34)
        Me.Panel51.Location = New System.Drawing.Point(344, 278)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(202, 23)
        Me.Panel51.TabIndex = 30
        '
        'Lbl_cwg214
        '
        Me.Lbl_cwg214.AutoSize = True
        Me.Lbl_cwg214.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg214.Name = "Lbl_cwg214"
        Me.Lbl_cwg214.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_cwg214.TabIndex = 19
        Me.Lbl_cwg214.Text = "1.000"
        '
        'Lbl_cwg213
        '
        Me.Lbl_cwg213.AutoSize = True
        Me.Lbl_cwg213.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg213.Name = "Lbl_cwg213"
        Me.Lbl_cwg213.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg213.TabIndex = 18
        Me.Lbl_cwg213.Text = "≦"
        '
        'Lbl_cwg212
        '
        Me.Lbl_cwg212.AutoSize = True
        Me.Lbl_cwg212.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg212.Name = "Lbl_cwg212"
        Me.Lbl_cwg212.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_cwg212.TabIndex = 17
        Me.Lbl_cwg212.Text = "*.***"
        '
        'ShapeContainer34
        '
        Me.ShapeContainer34.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer34.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer34.Name = "ShapeContainer34"
        Me.ShapeContainer34.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg200})
        Me.ShapeContainer34.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer34.TabIndex = 20
        Me.ShapeContainer34.TabStop = False
        '
        'Lin_CWg200
        '
        Me.Lin_CWg200.Name = "Lin_CWg200"
        Me.Lin_CWg200.X1 = 0
        Me.Lin_CWg200.X2 = 200
        Me.Lin_CWg200.Y1 = 20
        Me.Lin_CWg200.Y2 = 0
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Lbl_cwg114)
        Me.Panel76.Controls.Add(Me.Lbl_cwg113)
        Me.Panel76.Controls.Add(Me.Lbl_cwg112)
        Me.Panel76.Controls.Add(Me.ShapeContainer33)
        Me.Panel76.Location = New System.Drawing.Point(144, 278)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(202, 23)
        Me.Panel76.TabIndex = 29
        '
        'Lbl_cwg114
        '
        Me.Lbl_cwg114.AutoSize = True
        Me.Lbl_cwg114.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg114.Name = "Lbl_cwg114"
        Me.Lbl_cwg114.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_cwg114.TabIndex = 16
        Me.Lbl_cwg114.Text = "1.000"
        '
        'Lbl_cwg113
        '
        Me.Lbl_cwg113.AutoSize = True
        Me.Lbl_cwg113.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg113.Name = "Lbl_cwg113"
        Me.Lbl_cwg113.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg113.TabIndex = 15
        Me.Lbl_cwg113.Text = "≦"
        '
        'Lbl_cwg112
        '
        Me.Lbl_cwg112.AutoSize = True
        Me.Lbl_cwg112.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg112.Name = "Lbl_cwg112"
        Me.Lbl_cwg112.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_cwg112.TabIndex = 14
        Me.Lbl_cwg112.Text = "*.***"
        '
        'ShapeContainer33
        '
        Me.ShapeContainer33.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer33.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer33.Name = "ShapeContainer33"
        Me.ShapeContainer33.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg100})
        Me.ShapeContainer33.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer33.TabIndex = 17
        Me.ShapeContainer33.TabStop = False
        '
        'Lin_CWg100
        '
        Me.Lin_CWg100.Name = "Lin_CWg100"
        Me.Lin_CWg100.X1 = 0
        Me.Lin_CWg100.X2 = 200
        Me.Lin_CWg100.Y1 = 20
        Me.Lin_CWg100.Y2 = 0
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Lbl_cwg220)
        Me.Panel96.Controls.Add(Me.Lbl_cwg219)
        Me.Panel96.Controls.Add(Me.Lbl_cwg218)
        Me.Panel96.Controls.Add(Me.ShapeContainer21)
        Me.Panel96.Location = New System.Drawing.Point(344, 110)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(202, 23)
        Me.Panel96.TabIndex = 28
        '
        'Lbl_cwg220
        '
        Me.Lbl_cwg220.AutoSize = True
        Me.Lbl_cwg220.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg220.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg220.Name = "Lbl_cwg220"
        Me.Lbl_cwg220.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg220.TabIndex = 19
        Me.Lbl_cwg220.Text = "1.000"
        '
        'Lbl_cwg219
        '
        Me.Lbl_cwg219.AutoSize = True
        Me.Lbl_cwg219.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg219.Name = "Lbl_cwg219"
        Me.Lbl_cwg219.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg219.TabIndex = 18
        Me.Lbl_cwg219.Text = "≦"
        '
        'Lbl_cwg218
        '
        Me.Lbl_cwg218.AutoSize = True
        Me.Lbl_cwg218.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg218.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg218.Name = "Lbl_cwg218"
        Me.Lbl_cwg218.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg218.TabIndex = 17
        Me.Lbl_cwg218.Text = "*.***"
        '
        'ShapeContainer21
        '
        Me.ShapeContainer21.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer21.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer21.Name = "ShapeContainer21"
        Me.ShapeContainer21.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg202})
        Me.ShapeContainer21.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer21.TabIndex = 20
        Me.ShapeContainer21.TabStop = False
        '
        'Lin_CWg202
        '
        Me.Lin_CWg202.Name = "Lin_CWg202"
        Me.Lin_CWg202.X1 = 0
        Me.Lin_CWg202.X2 = 200
        Me.Lin_CWg202.Y1 = 20
        Me.Lin_CWg202.Y2 = 0
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Lbl_cwg120)
        Me.Panel97.Controls.Add(Me.Lbl_cwg119)
        Me.Panel97.Controls.Add(Me.Lbl_cwg118)
        Me.Panel97.Controls.Add(Me.ShapeContainer18)
        Me.Panel97.Location = New System.Drawing.Point(143, 110)
        Me.Panel97.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(202, 23)
        Me.Panel97.TabIndex = 27
        '
        'Lbl_cwg120
        '
        Me.Lbl_cwg120.AutoSize = True
        Me.Lbl_cwg120.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg120.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg120.Name = "Lbl_cwg120"
        Me.Lbl_cwg120.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg120.TabIndex = 16
        Me.Lbl_cwg120.Text = "1.000"
        '
        'Lbl_cwg119
        '
        Me.Lbl_cwg119.AutoSize = True
        Me.Lbl_cwg119.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg119.Name = "Lbl_cwg119"
        Me.Lbl_cwg119.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg119.TabIndex = 15
        Me.Lbl_cwg119.Text = "≦"
        '
        'Lbl_cwg118
        '
        Me.Lbl_cwg118.AutoSize = True
        Me.Lbl_cwg118.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg118.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg118.Name = "Lbl_cwg118"
        Me.Lbl_cwg118.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg118.TabIndex = 14
        Me.Lbl_cwg118.Text = "*.***"
        '
        'ShapeContainer18
        '
        Me.ShapeContainer18.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer18.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer18.Name = "ShapeContainer18"
        Me.ShapeContainer18.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg102})
        Me.ShapeContainer18.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer18.TabIndex = 17
        Me.ShapeContainer18.TabStop = False
        '
        'Lin_CWg102
        '
        Me.Lin_CWg102.Name = "Lin_CWg102"
        Me.Lin_CWg102.X1 = 0
        Me.Lin_CWg102.X2 = 200
        Me.Lin_CWg102.Y1 = 20
        Me.Lin_CWg102.Y2 = 0
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Lbl_cwg217)
        Me.Panel98.Controls.Add(Me.Lbl_cwg216)
        Me.Panel98.Controls.Add(Me.Lbl_cwg215)
        Me.Panel98.Controls.Add(Me.ShapeContainer20)
        Me.Panel98.Location = New System.Drawing.Point(344, 88)
        Me.Panel98.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(202, 23)
        Me.Panel98.TabIndex = 26
        '
        'Lbl_cwg217
        '
        Me.Lbl_cwg217.AutoSize = True
        Me.Lbl_cwg217.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg217.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg217.Name = "Lbl_cwg217"
        Me.Lbl_cwg217.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg217.TabIndex = 19
        Me.Lbl_cwg217.Text = "1.000"
        '
        'Lbl_cwg216
        '
        Me.Lbl_cwg216.AutoSize = True
        Me.Lbl_cwg216.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg216.Name = "Lbl_cwg216"
        Me.Lbl_cwg216.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg216.TabIndex = 18
        Me.Lbl_cwg216.Text = "≦"
        '
        'Lbl_cwg215
        '
        Me.Lbl_cwg215.AutoSize = True
        Me.Lbl_cwg215.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg215.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg215.Name = "Lbl_cwg215"
        Me.Lbl_cwg215.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg215.TabIndex = 17
        Me.Lbl_cwg215.Text = "*.***"
        '
        'ShapeContainer20
        '
        Me.ShapeContainer20.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer20.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer20.Name = "ShapeContainer20"
        Me.ShapeContainer20.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg201})
        Me.ShapeContainer20.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer20.TabIndex = 20
        Me.ShapeContainer20.TabStop = False
        '
        'Lin_CWg201
        '
        Me.Lin_CWg201.Name = "Lin_CWg201"
        Me.Lin_CWg201.X1 = 0
        Me.Lin_CWg201.X2 = 200
        Me.Lin_CWg201.Y1 = 20
        Me.Lin_CWg201.Y2 = 0
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Lbl_cwg117)
        Me.Panel99.Controls.Add(Me.Lbl_cwg116)
        Me.Panel99.Controls.Add(Me.Lbl_cwg115)
        Me.Panel99.Controls.Add(Me.ShapeContainer19)
        Me.Panel99.Location = New System.Drawing.Point(143, 88)
        Me.Panel99.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(202, 23)
        Me.Panel99.TabIndex = 25
        '
        'Lbl_cwg117
        '
        Me.Lbl_cwg117.AutoSize = True
        Me.Lbl_cwg117.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg117.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg117.Name = "Lbl_cwg117"
        Me.Lbl_cwg117.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg117.TabIndex = 16
        Me.Lbl_cwg117.Text = "1.000"
        '
        'Lbl_cwg116
        '
        Me.Lbl_cwg116.AutoSize = True
        Me.Lbl_cwg116.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg116.Name = "Lbl_cwg116"
        Me.Lbl_cwg116.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg116.TabIndex = 15
        Me.Lbl_cwg116.Text = "≦"
        '
        'Lbl_cwg115
        '
        Me.Lbl_cwg115.AutoSize = True
        Me.Lbl_cwg115.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg115.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg115.Name = "Lbl_cwg115"
        Me.Lbl_cwg115.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg115.TabIndex = 14
        Me.Lbl_cwg115.Text = "*.***"
        '
        'ShapeContainer19
        '
        Me.ShapeContainer19.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer19.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer19.Name = "ShapeContainer19"
        Me.ShapeContainer19.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg101})
        Me.ShapeContainer19.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer19.TabIndex = 17
        Me.ShapeContainer19.TabStop = False
        '
        'Lin_CWg101
        '
        Me.Lin_CWg101.Name = "Lin_CWg101"
        Me.Lin_CWg101.X1 = 0
        Me.Lin_CWg101.X2 = 200
        Me.Lin_CWg101.Y1 = 20
        Me.Lin_CWg101.Y2 = 0
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Lbl_cwg211)
        Me.Panel94.Controls.Add(Me.Lbl_cwg210)
        Me.Panel94.Controls.Add(Me.Lbl_cwg209)
        Me.Panel94.Controls.Add(Me.ShapeContainer43)
        Me.Panel94.Location = New System.Drawing.Point(344, 66)
        Me.Panel94.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(202, 23)
        Me.Panel94.TabIndex = 24
        '
        'Lbl_cwg211
        '
        Me.Lbl_cwg211.AutoSize = True
        Me.Lbl_cwg211.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg211.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg211.Name = "Lbl_cwg211"
        Me.Lbl_cwg211.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg211.TabIndex = 13
        Me.Lbl_cwg211.Text = "*.******"
        '
        'Lbl_cwg210
        '
        Me.Lbl_cwg210.AutoSize = True
        Me.Lbl_cwg210.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg210.Name = "Lbl_cwg210"
        Me.Lbl_cwg210.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg210.TabIndex = 12
        Me.Lbl_cwg210.Text = "≦"
        '
        'Lbl_cwg209
        '
        Me.Lbl_cwg209.AutoSize = True
        Me.Lbl_cwg209.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg209.Location = New System.Drawing.Point(11, 4)
        Me.Lbl_cwg209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg209.Name = "Lbl_cwg209"
        Me.Lbl_cwg209.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg209.TabIndex = 11
        Me.Lbl_cwg209.Text = "*.******"
        '
        'ShapeContainer43
        '
        Me.ShapeContainer43.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer43.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer43.Name = "ShapeContainer43"
        Me.ShapeContainer43.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg210})
        Me.ShapeContainer43.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer43.TabIndex = 14
        Me.ShapeContainer43.TabStop = False
        '
        'Lin_CWg210
        '
        Me.Lin_CWg210.Name = "Lin_CWg210"
        Me.Lin_CWg210.X1 = 0
        Me.Lin_CWg210.X2 = 200
        Me.Lin_CWg210.Y1 = 20
        Me.Lin_CWg210.Y2 = 0
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Lbl_cwg111)
        Me.Panel95.Controls.Add(Me.Lbl_cwg110)
        Me.Panel95.Controls.Add(Me.Lbl_cwg109)
        Me.Panel95.Controls.Add(Me.ShapeContainer39)
        Me.Panel95.Location = New System.Drawing.Point(143, 66)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(202, 23)
        Me.Panel95.TabIndex = 23
        '
        'Lbl_cwg111
        '
        Me.Lbl_cwg111.AutoSize = True
        Me.Lbl_cwg111.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg111.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg111.Name = "Lbl_cwg111"
        Me.Lbl_cwg111.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg111.TabIndex = 10
        Me.Lbl_cwg111.Text = "*.******"
        '
        'Lbl_cwg110
        '
        Me.Lbl_cwg110.AutoSize = True
        Me.Lbl_cwg110.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg110.Name = "Lbl_cwg110"
        Me.Lbl_cwg110.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg110.TabIndex = 9
        Me.Lbl_cwg110.Text = "≦"
        '
        'Lbl_cwg109
        '
        Me.Lbl_cwg109.AutoSize = True
        Me.Lbl_cwg109.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg109.Location = New System.Drawing.Point(9, 4)
        Me.Lbl_cwg109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg109.Name = "Lbl_cwg109"
        Me.Lbl_cwg109.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg109.TabIndex = 8
        Me.Lbl_cwg109.Text = "*.******"
        '
        'ShapeContainer39
        '
        Me.ShapeContainer39.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer39.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer39.Name = "ShapeContainer39"
        Me.ShapeContainer39.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg110})
        Me.ShapeContainer39.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer39.TabIndex = 11
        Me.ShapeContainer39.TabStop = False
        '
        'Lin_CWg110
        '
        Me.Lin_CWg110.Name = "Lin_CWg110"
        Me.Lin_CWg110.X1 = 0
        Me.Lin_CWg110.X2 = 200
        Me.Lin_CWg110.Y1 = 20
        Me.Lin_CWg110.Y2 = 0
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Lbl_cwg208)
        Me.Panel92.Controls.Add(Me.Lbl_cwg207)
        Me.Panel92.Controls.Add(Me.Lbl_cwg206)
        Me.Panel92.Controls.Add(Me.ShapeContainer42)
        Me.Panel92.Location = New System.Drawing.Point(344, 44)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(202, 23)
        Me.Panel92.TabIndex = 22
        '
        'Lbl_cwg208
        '
        Me.Lbl_cwg208.AutoSize = True
        Me.Lbl_cwg208.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg208.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg208.Name = "Lbl_cwg208"
        Me.Lbl_cwg208.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg208.TabIndex = 13
        Me.Lbl_cwg208.Text = "*.******"
        '
        'Lbl_cwg207
        '
        Me.Lbl_cwg207.AutoSize = True
        Me.Lbl_cwg207.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg207.Name = "Lbl_cwg207"
        Me.Lbl_cwg207.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg207.TabIndex = 12
        Me.Lbl_cwg207.Text = "≦"
        '
        'Lbl_cwg206
        '
        Me.Lbl_cwg206.AutoSize = True
        Me.Lbl_cwg206.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg206.Location = New System.Drawing.Point(11, 4)
        Me.Lbl_cwg206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg206.Name = "Lbl_cwg206"
        Me.Lbl_cwg206.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg206.TabIndex = 11
        Me.Lbl_cwg206.Text = "*.******"
        '
        'ShapeContainer42
        '
        Me.ShapeContainer42.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer42.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer42.Name = "ShapeContainer42"
        Me.ShapeContainer42.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg209})
        Me.ShapeContainer42.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer42.TabIndex = 14
        Me.ShapeContainer42.TabStop = False
        '
        'Lin_CWg209
        '
        Me.Lin_CWg209.Name = "Lin_CWg209"
        Me.Lin_CWg209.X1 = 0
        Me.Lin_CWg209.X2 = 200
        Me.Lin_CWg209.Y1 = 20
        Me.Lin_CWg209.Y2 = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lbl_cwg205)
        Me.Panel1.Controls.Add(Me.Lbl_cwg204)
        Me.Panel1.Controls.Add(Me.Lbl_cwg203)
        Me.Panel1.Controls.Add(Me.ShapeContainer41)
        Me.Panel1.Location = New System.Drawing.Point(344, 22)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(202, 23)
        Me.Panel1.TabIndex = 20
        '
        'Lbl_cwg205
        '
        Me.Lbl_cwg205.AutoSize = True
        Me.Lbl_cwg205.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg205.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg205.Name = "Lbl_cwg205"
        Me.Lbl_cwg205.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg205.TabIndex = 16
        Me.Lbl_cwg205.Text = "1.000"
        '
        'Lbl_cwg204
        '
        Me.Lbl_cwg204.AutoSize = True
        Me.Lbl_cwg204.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg204.Name = "Lbl_cwg204"
        Me.Lbl_cwg204.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg204.TabIndex = 15
        Me.Lbl_cwg204.Text = "≦"
        '
        'Lbl_cwg203
        '
        Me.Lbl_cwg203.AutoSize = True
        Me.Lbl_cwg203.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg203.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg203.Name = "Lbl_cwg203"
        Me.Lbl_cwg203.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg203.TabIndex = 14
        Me.Lbl_cwg203.Text = "*.***"
        '
        'ShapeContainer41
        '
        Me.ShapeContainer41.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer41.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer41.Name = "ShapeContainer41"
        Me.ShapeContainer41.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg208})
        Me.ShapeContainer41.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer41.TabIndex = 17
        Me.ShapeContainer41.TabStop = False
        '
        'Lin_CWg208
        '
        Me.Lin_CWg208.Name = "Lin_CWg208"
        Me.Lin_CWg208.X1 = 0
        Me.Lin_CWg208.X2 = 200
        Me.Lin_CWg208.Y1 = 20
        Me.Lin_CWg208.Y2 = 0
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Lbl_cwg105)
        Me.Panel91.Controls.Add(Me.Lbl_cwg104)
        Me.Panel91.Controls.Add(Me.Lbl_cwg103)
        Me.Panel91.Controls.Add(Me.ShapeContainer37)
        Me.Panel91.Location = New System.Drawing.Point(143, 22)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(202, 23)
        Me.Panel91.TabIndex = 19
        '
        'Lbl_cwg105
        '
        Me.Lbl_cwg105.AutoSize = True
        Me.Lbl_cwg105.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg105.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg105.Name = "Lbl_cwg105"
        Me.Lbl_cwg105.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg105.TabIndex = 13
        Me.Lbl_cwg105.Text = "1.000"
        '
        'Lbl_cwg104
        '
        Me.Lbl_cwg104.AutoSize = True
        Me.Lbl_cwg104.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg104.Name = "Lbl_cwg104"
        Me.Lbl_cwg104.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg104.TabIndex = 12
        Me.Lbl_cwg104.Text = "≦"
        '
        'Lbl_cwg103
        '
        Me.Lbl_cwg103.AutoSize = True
        Me.Lbl_cwg103.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg103.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg103.Name = "Lbl_cwg103"
        Me.Lbl_cwg103.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg103.TabIndex = 11
        Me.Lbl_cwg103.Text = "*.***"
        '
        'ShapeContainer37
        '
        Me.ShapeContainer37.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer37.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer37.Name = "ShapeContainer37"
        Me.ShapeContainer37.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg108})
        Me.ShapeContainer37.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer37.TabIndex = 14
        Me.ShapeContainer37.TabStop = False
        '
        'Lin_CWg108
        '
        Me.Lin_CWg108.Name = "Lin_CWg108"
        Me.Lin_CWg108.X1 = 0
        Me.Lin_CWg108.X2 = 200
        Me.Lin_CWg108.Y1 = 20
        Me.Lin_CWg108.Y2 = 0
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Lbl_cwg108)
        Me.Panel93.Controls.Add(Me.Lbl_cwg107)
        Me.Panel93.Controls.Add(Me.Lbl_cwg106)
        Me.Panel93.Controls.Add(Me.ShapeContainer38)
        Me.Panel93.Location = New System.Drawing.Point(143, 44)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(202, 23)
        Me.Panel93.TabIndex = 21
        '
        'Lbl_cwg108
        '
        Me.Lbl_cwg108.AutoSize = True
        Me.Lbl_cwg108.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg108.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg108.Name = "Lbl_cwg108"
        Me.Lbl_cwg108.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg108.TabIndex = 10
        Me.Lbl_cwg108.Text = "*.******"
        '
        'Lbl_cwg107
        '
        Me.Lbl_cwg107.AutoSize = True
        Me.Lbl_cwg107.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg107.Name = "Lbl_cwg107"
        Me.Lbl_cwg107.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg107.TabIndex = 9
        Me.Lbl_cwg107.Text = "≦"
        '
        'Lbl_cwg106
        '
        Me.Lbl_cwg106.AutoSize = True
        Me.Lbl_cwg106.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg106.Location = New System.Drawing.Point(9, 4)
        Me.Lbl_cwg106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg106.Name = "Lbl_cwg106"
        Me.Lbl_cwg106.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg106.TabIndex = 8
        Me.Lbl_cwg106.Text = "*.******"
        '
        'ShapeContainer38
        '
        Me.ShapeContainer38.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer38.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer38.Name = "ShapeContainer38"
        Me.ShapeContainer38.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg109})
        Me.ShapeContainer38.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer38.TabIndex = 11
    End Sub

End Class
