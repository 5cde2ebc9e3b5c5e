Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Pnl_gm502.Controls.Add(Me.Panel124)
        Me.Pnl_gm502.Controls.Add(Me.Panel125)
        Me.Pnl_gm502.Controls.Add(Me.Panel126)
        Me.Pnl_gm502.Controls.Add(Me.Panel127)
        Me.Pnl_gm502.Controls.Add(Me.Panel128)
        Me.Pnl_gm502.Controls.Add(Me.Panel129)
        Me.Pnl_gm502.Location = New System.Drawing.Point(606, 107)
        Me.Pnl_gm502.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm502.Name = "Pnl_gm502"
        Me.Pnl_gm502.Size = New System.Drawing.Size(556, 235)
        Me.Pnl_gm502.TabIndex = 21
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Lbl_cwg032)
        Me.Panel142.Controls.Add(Me.Lbl_cwg031)
        Me.Panel142.Controls.Add(Me.Lbl_cwg030)
        Me.Panel142.Controls.Add(Me.ShapeContainer31)
        Me.Panel142.Location = New System.Drawing.Point(143, 198)
        Me.Panel142.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(402, 23)
        Me.Panel142.TabIndex = 41
        '
        'Lbl_cwg032
        '
        Me.Lbl_cwg032.AutoSize = True
        Me.Lbl_cwg032.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg032.Location = New System.Drawing.Point(224, 4)
        Me.Lbl_cwg032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg032.Name = "Lbl_cwg032"
        Me.Lbl_cwg032.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg032.TabIndex = 10
        Me.Lbl_cwg032.Text = "1.000"
        '
        'Lbl_cwg031
        '
        Me.Lbl_cwg031.AutoSize = True
        Me.Lbl_cwg031.Location = New System.Drawing.Point(188, 4)
        Me.Lbl_cwg031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg031.Name = "Lbl_cwg031"
        Me.Lbl_cwg031.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg031.TabIndex = 9
        Me.Lbl_cwg031.Text = "≦"
        '
        'Lbl_cwg030
        '
        Me.Lbl_cwg030.AutoSize = True
        Me.Lbl_cwg030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg030.Location = New System.Drawing.Point(133, 4)
        Me.Lbl_cwg030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg030.Name = "Lbl_cwg030"
        Me.Lbl_cwg030.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg030.TabIndex = 8
        Me.Lbl_cwg030.Text = "*.***"
        '
        'ShapeContainer31
        '
        Me.ShapeContainer31.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer31.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer31.Name = "ShapeContainer31"
        Me.ShapeContainer31.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg006})
        Me.ShapeContainer31.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer31.TabIndex = 11
        Me.ShapeContainer31.TabStop = False
        '
        'Lin_CWg006
        '
        Me.Lin_CWg006.Name = "Lin_CWg006"
        Me.Lin_CWg006.X1 = 1
        Me.Lin_CWg006.X2 = 400
        Me.Lin_CWg006.Y1 = 20
        Me.Lin_CWg006.Y2 = 0
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Lbl_cwg029)
        Me.Panel137.Controls.Add(Me.Lbl_cwg028)
        Me.Panel137.Controls.Add(Me.Lbl_cwg027)
        Me.Panel137.Controls.Add(Me.ShapeContainer30)
        Me.Panel137.Location = New System.Drawing.Point(143, 176)
        Me.Panel137.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(402, 23)
        Me.Panel137.TabIndex = 40
        '
        'Lbl_cwg029
        '
        Me.Lbl_cwg029.AutoSize = True
        Me.Lbl_cwg029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg029.Location = New System.Drawing.Point(224, 4)
        Me.Lbl_cwg029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg029.Name = "Lbl_cwg029"
        Me.Lbl_cwg029.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg029.TabIndex = 10
        Me.Lbl_cwg029.Text = "1.000"
        '
        'Lbl_cwg028
        '
        Me.Lbl_cwg028.AutoSize = True
        Me.Lbl_cwg028.Location = New System.Drawing.Point(188, 4)
        Me.Lbl_cwg028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg028.Name = "Lbl_cwg028"
        Me.Lbl_cwg028.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg028.TabIndex = 9
        Me.Lbl_cwg028.Text = "≦"
        '
        'Lbl_cwg027
        '
        Me.Lbl_cwg027.AutoSize = True
        Me.Lbl_cwg027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg027.Location = New System.Drawing.Point(133, 4)
        Me.Lbl_cwg027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg027.Name = "Lbl_cwg027"
        Me.Lbl_cwg027.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg027.TabIndex = 8
        Me.Lbl_cwg027.Text = "*.***"
        '
        'ShapeContainer30
        '
        Me.ShapeContainer30.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer30.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer30.Name = "ShapeContainer30"
        Me.ShapeContainer30.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg005})
        Me.ShapeContainer30.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer30.TabIndex = 11
        Me.ShapeContainer30.TabStop = False
        '
        'Lin_CWg005
        '
        Me.Lin_CWg005.Name = "Lin_CWg005"
        Me.Lin_CWg005.X1 = 1
        Me.Lin_CWg005.X2 = 400
        Me.Lin_CWg005.Y1 = 20
        Me.Lin_CWg005.Y2 = 0
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.Label48)
        Me.Panel130.Location = New System.Drawing.Point(75, 154)
        Me.Panel130.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(69, 23)
        Me.Panel130.TabIndex = 39
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 4)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 15)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "鉄筋"
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.Label51)
        Me.Panel131.Location = New System.Drawing.Point(75, 132)
        Me.Panel131.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(69, 23)
        Me.Panel131.TabIndex = 38
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(4, 4)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(56, 15)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Lbl_cwg026)
        Me.Panel133.Controls.Add(Me.Lbl_cwg025)
        Me.Panel133.Controls.Add(Me.Lbl_cwg024)
        Me.Panel133.Controls.Add(Me.ShapeContainer29)
        Me.Panel133.Location = New System.Drawing.Point(143, 154)
        Me.Panel133.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(402, 23)
        Me.Panel133.TabIndex = 37
        '
        'Lbl_cwg026
        '
        Me.Lbl_cwg026.AutoSize = True
        Me.Lbl_cwg026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg026.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg026.Name = "Lbl_cwg026"
        Me.Lbl_cwg026.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg026.TabIndex = 10
        Me.Lbl_cwg026.Text = "1.000"
        '
        'Lbl_cwg025
        '
        Me.Lbl_cwg025.AutoSize = True
        Me.Lbl_cwg025.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg025.Name = "Lbl_cwg025"
        Me.Lbl_cwg025.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg025.TabIndex = 9
        Me.Lbl_cwg025.Text = "≦"
        '
        'Lbl_cwg024
        '
        Me.Lbl_cwg024.AutoSize = True
        Me.Lbl_cwg024.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg024.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg024.Name = "Lbl_cwg024"
        Me.Lbl_cwg024.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg024.TabIndex = 8
        Me.Lbl_cwg024.Text = "*.***"
        '
        'ShapeContainer29
        '
        Me.ShapeContainer29.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer29.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer29.Name = "ShapeContainer29"
        Me.ShapeContainer29.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg004})
        Me.ShapeContainer29.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer29.TabIndex = 11
        Me.ShapeContainer29.TabStop = False
        '
        'Lin_CWg004
        '
        Me.Lin_CWg004.Name = "Lin_CWg004"
        Me.Lin_CWg004.X1 = 1
        Me.Lin_CWg004.X2 = 400
        Me.Lin_CWg004.Y1 = 20
        Me.Lin_CWg004.Y2 = 0
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Lbl_cwg023)
        Me.Panel135.Controls.Add(Me.Lbl_cwg022)
        Me.Panel135.Controls.Add(Me.Lbl_cwg021)
        Me.Panel135.Controls.Add(Me.ShapeContainer28)
        Me.Panel135.Location = New System.Drawing.Point(143, 132)
        Me.Panel135.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(402, 23)
        Me.Panel135.TabIndex = 36
        '
        'Lbl_cwg023
        '
        Me.Lbl_cwg023.AutoSize = True
        Me.Lbl_cwg023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg023.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg023.Name = "Lbl_cwg023"
        Me.Lbl_cwg023.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg023.TabIndex = 10
        Me.Lbl_cwg023.Text = "1.000"
        '
        'Lbl_cwg022
        '
        Me.Lbl_cwg022.AutoSize = True
        Me.Lbl_cwg022.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg022.Name = "Lbl_cwg022"
        Me.Lbl_cwg022.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg022.TabIndex = 9
        Me.Lbl_cwg022.Text = "≦"
        '
        'Lbl_cwg021
        '
        Me.Lbl_cwg021.AutoSize = True
        Me.Lbl_cwg021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg021.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg021.Name = "Lbl_cwg021"
        Me.Lbl_cwg021.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg021.TabIndex = 8
        Me.Lbl_cwg021.Text = "*.***"
        '
        'ShapeContainer28
        '
        Me.ShapeContainer28.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer28.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer28.Name = "ShapeContainer28"
        Me.ShapeContainer28.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg003})
        Me.ShapeContainer28.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer28.TabIndex = 11
        Me.ShapeContainer28.TabStop = False
        '
        'Lin_CWg003
        '
        Me.Lin_CWg003.Name = "LineShape15"
        Me.Lin_CWg003.X1 = 1
        Me.Lin_CWg003.X2 = 400
        Me.Lin_CWg003.Y1 = 20
        Me.Lin_CWg003.Y2 = 0
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label15)
        Me.Panel107.Location = New System.Drawing.Point(49, 132)
        Me.Panel107.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(27, 45)
        Me.Panel107.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, 2)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 41)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "波の谷"
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label31)
        Me.Panel122.Location = New System.Drawing.Point(49, 88)
        Me.Panel122.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(27, 45)
        Me.Panel122.TabIndex = 34
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 2)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 41)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "波の山"
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Label13)
        Me.Panel105.Location = New System.Drawing.Point(75, 110)
        Me.Panel105.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(69, 23)
        Me.Panel105.TabIndex = 33
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 4)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "鉄筋"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label9)
        Me.Panel104.Location = New System.Drawing.Point(75, 88)
        Me.Panel104.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(69, 23)
        Me.Panel104.TabIndex = 32
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 4)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label8)
        Me.Panel101.Location = New System.Drawing.Point(49, 198)
        Me.Panel101.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(95, 23)
        Me.Panel101.TabIndex = 31
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 4)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "波の谷"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label7)
        Me.Panel100.Location = New System.Drawing.Point(49, 176)
        Me.Panel100.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(95, 23)
        Me.Panel100.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 4)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "波の山"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Lbl_cwg014)
        Me.Panel106.Controls.Add(Me.Lbl_cwg013)
        Me.Panel106.Controls.Add(Me.Lbl_cwg012)
        Me.Panel106.Controls.Add(Me.ShapeContainer32)
        Me.Panel106.Location = New System.Drawing.Point(128, 270)
        Me.Panel106.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(402, 23)
        Me.Panel106.TabIndex = 29
        '
        'Lbl_cwg014
        '
        Me.Lbl_cwg014.AutoSize = True
        Me.Lbl_cwg014.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg014.Name = "Lbl_cwg014"
        Me.Lbl_cwg014.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_cwg014.TabIndex = 10
        Me.Lbl_cwg014.Text = "1.000"
        '
        'Lbl_cwg013
        '
        Me.Lbl_cwg013.AutoSize = True
        Me.Lbl_cwg013.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg013.Name = "Lbl_cwg013"
        Me.Lbl_cwg013.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg013.TabIndex = 9
        Me.Lbl_cwg013.Text = "≦"
        '
        'Lbl_cwg012
        '
        Me.Lbl_cwg012.AutoSize = True
        Me.Lbl_cwg012.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg012.Name = "Lbl_cwg012"
        Me.Lbl_cwg012.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_cwg012.TabIndex = 8
        Me.Lbl_cwg012.Text = "*.***"
        '
        'ShapeContainer32
        '
        Me.ShapeContainer32.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer32.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer32.Name = "ShapeContainer32"
        Me.ShapeContainer32.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg000})
        Me.ShapeContainer32.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer32.TabIndex = 11
        Me.ShapeContainer32.TabStop = False
        '
        'Lin_CWg000
        '
        Me.Lin_CWg000.Name = "Lin_CWg000"
        Me.Lin_CWg000.X1 = 1
        Me.Lin_CWg000.X2 = 400
        Me.Lin_CWg000.Y1 = 20
        Me.Lin_CWg000.Y2 = 0
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Lbl_cwg020)
        Me.Panel108.Controls.Add(Me.Lbl_cwg019)
        Me.Panel108.Controls.Add(Me.Lbl_cwg018)
        Me.Panel108.Controls.Add(Me.ShapeContainer27)
        Me.Panel108.Location = New System.Drawing.Point(143, 110)
        Me.Panel108.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(402, 23)
        Me.Panel108.TabIndex = 27
        '
        'Lbl_cwg020
        '
        Me.Lbl_cwg020.AutoSize = True
        Me.Lbl_cwg020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg020.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg020.Name = "Lbl_cwg020"
        Me.Lbl_cwg020.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg020.TabIndex = 10
        Me.Lbl_cwg020.Text = "1.000"
        '
        'Lbl_cwg019
        '
        Me.Lbl_cwg019.AutoSize = True
        Me.Lbl_cwg019.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg019.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg019.Name = "Lbl_cwg019"
        Me.Lbl_cwg019.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg019.TabIndex = 9
        Me.Lbl_cwg019.Text = "≦"
        '
        'Lbl_cwg018
        '
        Me.Lbl_cwg018.AutoSize = True
        Me.Lbl_cwg018.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg018.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg018.Name = "Lbl_cwg018"
        Me.Lbl_cwg018.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg018.TabIndex = 8
        Me.Lbl_cwg018.Text = "*.***"
        '
        'ShapeContainer27
        '
        Me.ShapeContainer27.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer27.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer27.Name = "ShapeContainer27"
        Me.ShapeContainer27.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg002})
        Me.ShapeContainer27.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer27.TabIndex = 11
        Me.ShapeContainer27.TabStop = False
        '
        'Lin_CWg002
        '
        Me.Lin_CWg002.Name = "Lin_CWg002"
        Me.Lin_CWg002.X1 = 1
        Me.Lin_CWg002.X2 = 400
        Me.Lin_CWg002.Y1 = 20
        Me.Lin_CWg002.Y2 = 0
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Lbl_cwg017)
        Me.Panel110.Controls.Add(Me.Lbl_cwg016)
        Me.Panel110.Controls.Add(Me.Lbl_cwg015)
        Me.Panel110.Controls.Add(Me.ShapeContainer26)
        Me.Panel110.Location = New System.Drawing.Point(143, 88)
        Me.Panel110.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(402, 23)
        Me.Panel110.TabIndex = 25
        '
        'Lbl_cwg017
        '
        Me.Lbl_cwg017.AutoSize = True
        Me.Lbl_cwg017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg017.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg017.Name = "Lbl_cwg017"
        Me.Lbl_cwg017.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg017.TabIndex = 10
        Me.Lbl_cwg017.Text = "1.000"
        '
        'Lbl_cwg016
        '
        Me.Lbl_cwg016.AutoSize = True
        Me.Lbl_cwg016.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg016.Name = "Lbl_cwg016"
        Me.Lbl_cwg016.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg016.TabIndex = 9
        Me.Lbl_cwg016.Text = "≦"
        '
        'Lbl_cwg015
        '
        Me.Lbl_cwg015.AutoSize = True
        Me.Lbl_cwg015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg015.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg015.Name = "Lbl_cwg015"
        Me.Lbl_cwg015.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg015.TabIndex = 8
        Me.Lbl_cwg015.Text = "*.***"
        '
        'ShapeContainer26
        '
        Me.ShapeContainer26.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer26.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer26.Name = "ShapeContainer26"
        Me.ShapeContainer26.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg001})
        Me.ShapeContainer26.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer26.TabIndex = 11
        Me.ShapeContainer26.TabStop = False
        '
        'Lin_CWg001
        '
        Me.Lin_CWg001.Name = "Lin_CWg001"
        Me.Lin_CWg001.X1 = 0
        Me.Lin_CWg001.X2 = 400
        Me.Lin_CWg001.Y1 = 20
        Me.Lin_CWg001.Y2 = 0
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Lbl_cwg011)
        Me.Panel112.Controls.Add(Me.Lbl_cwg010)
        Me.Panel112.Controls.Add(Me.Lbl_cwg009)
        Me.Panel112.Controls.Add(Me.ShapeContainer47)
        Me.Panel112.Location = New System.Drawing.Point(143, 66)
        Me.Panel112.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(402, 23)
        Me.Panel112.TabIndex = 23
        '
        'Lbl_cwg011
        '
        Me.Lbl_cwg011.AutoSize = True
        Me.Lbl_cwg011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg011.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg011.Name = "Lbl_cwg011"
        Me.Lbl_cwg011.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg011.TabIndex = 10
        Me.Lbl_cwg011.Text = "*.******"
        '
        'Lbl_cwg010
        '
        Me.Lbl_cwg010.AutoSize = True
        Me.Lbl_cwg010.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg010.Name = "Lbl_cwg010"
        Me.Lbl_cwg010.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg010.TabIndex = 9
        Me.Lbl_cwg010.Text = "≦"
        '
        'Lbl_cwg009
        '
        Me.Lbl_cwg009.AutoSize = True
        Me.Lbl_cwg009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg009.Location = New System.Drawing.Point(111, 4)
        Me.Lbl_cwg009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg009.Name = "Lbl_cwg009"
        Me.Lbl_cwg009.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg009.TabIndex = 8
        Me.Lbl_cwg009.Text = "*.******"
        '
        'ShapeContainer47
        '
        Me.ShapeContainer47.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer47.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer47.Name = "ShapeContainer47"
        Me.ShapeContainer47.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg010})
        Me.ShapeContainer47.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer47.TabIndex = 11
        Me.ShapeContainer47.TabStop = False
        '
        'Lin_CWg010
        '
        Me.Lin_CWg010.Name = "Lin_CWg010"
        Me.Lin_CWg010.X1 = 1
        Me.Lin_CWg010.X2 = 400
        Me.Lin_CWg010.Y1 = 20
        Me.Lin_CWg010.Y2 = 0
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.Lbl_cwg005)
        Me.Panel115.Controls.Add(Me.Lbl_cwg004)
        Me.Panel115.Controls.Add(Me.Lbl_cwg003)
        Me.Panel115.Controls.Add(Me.ShapeContainer45)
        Me.Panel115.Location = New System.Drawing.Point(143, 22)
        Me.Panel115.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(402, 23)
        Me.Panel115.TabIndex = 19
        '
        'Lbl_cwg005
        '
        Me.Lbl_cwg005.AutoSize = True
        Me.Lbl_cwg005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg005.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg005.Name = "Lbl_cwg005"
        Me.Lbl_cwg005.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg005.TabIndex = 7
        Me.Lbl_cwg005.Text = "1.000"
        '
        'Lbl_cwg004
        '
        Me.Lbl_cwg004.AutoSize = True
        Me.Lbl_cwg004.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg004.Name = "Lbl_cwg004"
        Me.Lbl_cwg004.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg004.TabIndex = 6
        Me.Lbl_cwg004.Text = "≦"
        '
        'Lbl_cwg003
        '
        Me.Lbl_cwg003.AutoSize = True
        Me.Lbl_cwg003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg003.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg003.Name = "Lbl_cwg003"
        Me.Lbl_cwg003.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg003.TabIndex = 5
        Me.Lbl_cwg003.Text = "*.***"
        '
        'ShapeContainer45
        '
        Me.ShapeContainer45.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer45.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer45.Name = "ShapeContainer45"
        Me.ShapeContainer45.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg008})
        Me.ShapeContainer45.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer45.TabIndex = 8
        Me.ShapeContainer45.TabStop = False
        '
        'Lin_CWg008
        '
        Me.Lin_CWg008.Name = "Lin_CWg008"
        Me.Lin_CWg008.X1 = 1
        Me.Lin_CWg008.X2 = 400
        Me.Lin_CWg008.Y1 = 20
        Me.Lin_CWg008.Y2 = 0
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Lbl_cwg008)
        Me.Panel116.Controls.Add(Me.Lbl_cwg007)
        Me.Panel116.Controls.Add(Me.Lbl_cwg006)
        Me.Panel116.Controls.Add(Me.ShapeContainer46)
        Me.Panel116.Location = New System.Drawing.Point(143, 44)
        Me.Panel116.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(402, 23)
        Me.Panel116.TabIndex = 21
        '
        'Lbl_cwg008
        '
        Me.Lbl_cwg008.AutoSize = True
        Me.Lbl_cwg008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg008.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg008.Name = "Lbl_cwg008"
        Me.Lbl_cwg008.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg008.TabIndex = 7
        Me.Lbl_cwg008.Text = "*.******"
        '
        'Lbl_cwg007
        '
        Me.Lbl_cwg007.AutoSize = True
        Me.Lbl_cwg007.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg007.Name = "Lbl_cwg007"
        Me.Lbl_cwg007.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg007.TabIndex = 6
        Me.Lbl_cwg007.Text = "≦"
        '
        'Lbl_cwg006
        '
        Me.Lbl_cwg006.AutoSize = True
        Me.Lbl_cwg006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg006.Location = New System.Drawing.Point(111, 4)
        Me.Lbl_cwg006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg006.Name = "Lbl_cwg006"
        Me.Lbl_cwg006.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_cwg006.TabIndex = 5
        Me.Lbl_cwg006.Text = "*.******"
        '
        'ShapeContainer46
        '
        Me.ShapeContainer46.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer46.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer46.Name = "ShapeContainer46"
        Me.ShapeContainer46.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg009})
        Me.ShapeContainer46.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer46.TabIndex = 8
        Me.ShapeContainer46.TabStop = False
        '
        'Lin_CWg009
        '
        Me.Lin_CWg009.Name = "Lin_CWg009"
        Me.Lin_CWg009.X1 = 1
        Me.Lin_CWg009.X2 = 400
        Me.Lin_CWg009.Y1 = 20
        Me.Lin_CWg009.Y2 = 0
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label109)
        Me.Panel118.Location = New System.Drawing.Point(25, 176)
        Me.Panel118.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(25, 45)
        Me.Panel118.TabIndex = 16
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(1, 1)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(16, 39)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "せん断"
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label110)
        Me.Panel119.Location = New System.Drawing.Point(25, 88)
        Me.Panel119.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(25, 89)
        Me.Panel119.TabIndex = 15
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(1, 32)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(21, 36)
        Me.Label110.TabIndex = 2
        Me.Label110.Text = "曲げ"
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.Lbl_tit05)
        Me.Panel120.Location = New System.Drawing.Point(1, 88)
        Me.Panel120.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(25, 133)
        Me.Panel120.TabIndex = 14
        '
        'Lbl_tit05
        '
        Me.Lbl_tit05.Location = New System.Drawing.Point(1, 39)
        Me.Lbl_tit05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_tit05.Name = "Lbl_tit05"
        Me.Lbl_tit05.Size = New System.Drawing.Size(20, 62)
        Me.Lbl_tit05.TabIndex = 2
        Me.Lbl_tit05.Text = "疲労限界"
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.Lbl_tit04)
        Me.Panel121.Location = New System.Drawing.Point(1, 44)
        Me.Panel121.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(49, 45)
        Me.Panel121.TabIndex = 13
        '
        'Lbl_tit04
        '
        Me.Lbl_tit04.Location = New System.Drawing.Point(5, 8)
        Me.Lbl_tit04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_tit04.Name = "Lbl_tit04"
        Me.Lbl_tit04.Size = New System.Drawing.Size(39, 31)
        Me.Lbl_tit04.TabIndex = 2
        Me.Lbl_tit04.Text = "使用限界"
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label114)
        Me.Panel123.Location = New System.Drawing.Point(33, 270)
        Me.Panel123.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(95, 23)
        Me.Panel123.TabIndex = 11
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(20, 4)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(52, 15)
        Me.Label114.TabIndex = 2
        Me.Label114.Text = "塩化物"
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label115)
        Me.Panel124.Location = New System.Drawing.Point(49, 66)
        Me.Panel124.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(95, 23)
        Me.Panel124.TabIndex = 10
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(17, 4)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(47, 15)
        Me.Label115.TabIndex = 2
        Me.Label115.Text = "せん断"
        '
        'Panel125
        '
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.Label116)
        Me.Panel125.Location = New System.Drawing.Point(49, 44)
        Me.Panel125.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(95, 23)
        Me.Panel125.TabIndex = 9
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(1, 4)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(86, 15)
        Me.Label116.TabIndex = 2
        Me.Label116.Text = "曲げひび割れ"
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Label117)
        Me.Panel126.Location = New System.Drawing.Point(49, 22)
        Me.Panel126.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(95, 23)
        Me.Panel126.TabIndex = 8
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(17, 4)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(47, 15)
        Me.Label117.TabIndex = 2
        Me.Label117.Text = "せん断"
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Label118)
        Me.Panel127.Location = New System.Drawing.Point(49, 0)
        Me.Panel127.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(95, 23)
        Me.Panel127.TabIndex = 7
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(25, 4)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(34, 15)
        Me.Label118.TabIndex = 2
        Me.Label118.Text = "曲げ"
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Lbl_tit03)
        Me.Panel128.Location = New System.Drawing.Point(1, 0)
        Me.Panel128.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(49, 45)
        Me.Panel128.TabIndex = 6
        '
        'Lbl_tit03
        '
        Me.Lbl_tit03.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_tit03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_tit03.Name = "Lbl_tit03"
        Me.Lbl_tit03.Size = New System.Drawing.Size(39, 31)
        Me.Lbl_tit03.TabIndex = 2
        Me.Lbl_tit03.Text = "終局限界"
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.Lbl_cwg002)
        Me.Panel129.Controls.Add(Me.Lbl_cwg001)
        Me.Panel129.Controls.Add(Me.Lbl_cwg000)
        Me.Panel129.Controls.Add(Me.ShapeContainer44)
        Me.Panel129.Location = New System.Drawing.Point(143, 0)
        Me.Panel129.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(402, 23)
        Me.Panel129.TabIndex = 17
        '
        'Lbl_cwg002
        '
        Me.Lbl_cwg002.AutoSize = True
        Me.Lbl_cwg002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg002.Location = New System.Drawing.Point(225, 4)
        Me.Lbl_cwg002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg002.Name = "Lbl_cwg002"
        Me.Lbl_cwg002.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg002.TabIndex = 4
        Me.Lbl_cwg002.Text = "1.000"
        '
        'Lbl_cwg001
        '
        Me.Lbl_cwg001.AutoSize = True
        Me.Lbl_cwg001.Location = New System.Drawing.Point(189, 4)
        Me.Lbl_cwg001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg001.Name = "Lbl_cwg001"
        Me.Lbl_cwg001.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg001.TabIndex = 3
        Me.Lbl_cwg001.Text = "≦"
        '
        'Lbl_cwg000
        '
        Me.Lbl_cwg000.AutoSize = True
        Me.Lbl_cwg000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg000.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_cwg000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg000.Name = "Lbl_cwg000"
        Me.Lbl_cwg000.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg000.TabIndex = 2
        Me.Lbl_cwg000.Text = "*.***"
        '
        'ShapeContainer44
        '
        Me.ShapeContainer44.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer44.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer44.Name = "ShapeContainer44"
        Me.ShapeContainer44.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg007})
        Me.ShapeContainer44.Size = New System.Drawing.Size(400, 21)
        Me.ShapeContainer44.TabIndex = 5
        Me.ShapeContainer44.TabStop = False
        '
        'Lin_CWg007
        '
        Me.Lin_CWg007.Name = "Lin_CWg007"
        Me.Lin_CWg007.X1 = 1
        Me.Lin_CWg007.X2 = 400
        Me.Lin_CWg007.Y1 = 20
        Me.Lin_CWg007.Y2 = 0
        '
        'Pnl_gm501
        '
        Me.Pnl_gm501.Controls.Add(Me.Panel157)
        Me.Pnl_gm501.Controls.Add(Me.Panel158)
        Me.Pnl_gm501.Controls.Add(Me.Panel159)
        Me.Pnl_gm501.Controls.Add(Me.Panel160)
        Me.Pnl_gm501.Controls.Add(Me.Panel153)
        Me.Pnl_gm501.Controls.Add(Me.Panel154)
        Me.Pnl_gm501.Controls.Add(Me.Panel155)
        Me.Pnl_gm501.Controls.Add(Me.Panel156)
        Me.Pnl_gm501.Controls.Add(Me.Panel63)
        Me.Pnl_gm501.Controls.Add(Me.Panel77)
        Me.Pnl_gm501.Controls.Add(Me.Panel88)
        Me.Pnl_gm501.Controls.Add(Me.Panel143)
        Me.Pnl_gm501.Controls.Add(Me.Panel144)
        Me.Pnl_gm501.Controls.Add(Me.Panel145)
        Me.Pnl_gm501.Controls.Add(Me.Panel146)
        Me.Pnl_gm501.Controls.Add(Me.Panel147)
        Me.Pnl_gm501.Controls.Add(Me.Panel150)
        Me.Pnl_gm501.Controls.Add(Me.Panel151)
        Me.Pnl_gm501.Controls.Add(Me.Panel152)
        Me.Pnl_gm501.Controls.Add(Me.Panel51)
        Me.Pnl_gm501.Controls.Add(Me.Panel76)
        Me.Pnl_gm501.Controls.Add(Me.Panel96)
        Me.Pnl_gm501.Controls.Add(Me.Panel97)
        Me.Pnl_gm501.Controls.Add(Me.Panel98)
        Me.Pnl_gm501.Controls.Add(Me.Panel99)
        Me.Pnl_gm501.Controls.Add(Me.Panel94)
        Me.Pnl_gm501.Controls.Add(Me.Panel95)
        Me.Pnl_gm501.Controls.Add(Me.Panel92)
        Me.Pnl_gm501.Controls.Add(Me.Panel1)
        Me.Pnl_gm501.Controls.Add(Me.Panel91)
        Me.Pnl_gm501.Controls.Add(Me.Panel93)
        Me.Pnl_gm501.Controls.Add(Me.Panel90)
        Me.Pnl_gm501.Controls.Add(Me.Panel57)
        Me.Pnl_gm501.Controls.Add(Me.Panel56)
        Me.Pnl_gm501.Controls.Add(Me.Panel34)
        Me.Pnl_gm501.Controls.Add(Me.Panel39)
        Me.Pnl_gm501.Controls.Add(Me.Panel33)
        Me.Pnl_gm501.Controls.Add(Me.Panel27)
        Me.Pnl_gm501.Controls.Add(Me.Panel15)
        Me.Pnl_gm501.Controls.Add(Me.Panel89)
        Me.Pnl_gm501.Location = New System.Drawing.Point(672, 24)
        Me.Pnl_gm501.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm501.Name = "Pnl_gm501"
        Me.Pnl_gm501.Size = New System.Drawing.Size(556, 234)
        Me.Pnl_gm501.TabIndex = 5
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Lbl_cwg229)
        Me.Panel157.Controls.Add(Me.Lbl_cwg228)
        Me.Panel157.Controls.Add(Me.Lbl_cwg227)
        Me.Panel157.Controls.Add(Me.ShapeContainer24)
        Me.Panel157.Location = New System.Drawing.Point(344, 176)
        Me.Panel157.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(202, 23)
        Me.Panel157.TabIndex = 58
        '
        'Lbl_cwg229
        '
        Me.Lbl_cwg229.AutoSize = True
        Me.Lbl_cwg229.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg229.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg229.Name = "Lbl_cwg229"
        Me.Lbl_cwg229.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg229.TabIndex = 19
        Me.Lbl_cwg229.Text = "1.000"
        '
        'Lbl_cwg228
        '
        Me.Lbl_cwg228.AutoSize = True
        Me.Lbl_cwg228.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg228.Name = "Lbl_cwg228"
        Me.Lbl_cwg228.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg228.TabIndex = 18
        Me.Lbl_cwg228.Text = "≦"
        '
        'Lbl_cwg227
        '
        Me.Lbl_cwg227.AutoSize = True
        Me.Lbl_cwg227.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg227.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg227.Name = "Lbl_cwg227"
        Me.Lbl_cwg227.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg227.TabIndex = 17
        Me.Lbl_cwg227.Text = "*.***"
        '
        'ShapeContainer24
        '
        Me.ShapeContainer24.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer24.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer24.Name = "ShapeContainer24"
        Me.ShapeContainer24.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg205})
        Me.ShapeContainer24.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer24.TabIndex = 20
        Me.ShapeContainer24.TabStop = False
        '
        'Lin_CWg205
        '
        Me.Lin_CWg205.Name = "LineShape11"
        Me.Lin_CWg205.X1 = 0
        Me.Lin_CWg205.X2 = 200
        Me.Lin_CWg205.Y1 = 20
        Me.Lin_CWg205.Y2 = 0
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.Lbl_cwg129)
        Me.Panel158.Controls.Add(Me.Lbl_cwg128)
        Me.Panel158.Controls.Add(Me.Lbl_cwg127)
        Me.Panel158.Controls.Add(Me.ShapeContainer15)
        Me.Panel158.Location = New System.Drawing.Point(143, 176)
        Me.Panel158.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(202, 23)
        Me.Panel158.TabIndex = 57
        '
        'Lbl_cwg129
        '
        Me.Lbl_cwg129.AutoSize = True
        Me.Lbl_cwg129.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg129.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_cwg129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg129.Name = "Lbl_cwg129"
        Me.Lbl_cwg129.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg129.TabIndex = 16
        Me.Lbl_cwg129.Text = "1.000"
        '
        'Lbl_cwg128
        '
        Me.Lbl_cwg128.AutoSize = True
        Me.Lbl_cwg128.Location = New System.Drawing.Point(88, 4)
        Me.Lbl_cwg128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg128.Name = "Lbl_cwg128"
        Me.Lbl_cwg128.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg128.TabIndex = 15
        Me.Lbl_cwg128.Text = "≦"
        '
        'Lbl_cwg127
        '
        Me.Lbl_cwg127.AutoSize = True
        Me.Lbl_cwg127.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg127.Location = New System.Drawing.Point(33, 4)
        Me.Lbl_cwg127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg127.Name = "Lbl_cwg127"
        Me.Lbl_cwg127.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg127.TabIndex = 14
        Me.Lbl_cwg127.Text = "*.***"
        '
        'ShapeContainer15
        '
        Me.ShapeContainer15.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer15.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer15.Name = "ShapeContainer15"
        Me.ShapeContainer15.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg105})
        Me.ShapeContainer15.Size = New System.Drawing.Size(200, 21)
        Me.ShapeContainer15.TabIndex = 17
        Me.ShapeContainer15.TabStop = False
        '
        'Lin_CWg105
        '
        Me.Lin_CWg105.Name = "Lin_CWg105"
        Me.Lin_CWg105.X1 = 0
        Me.Lin_CWg105.X2 = 200
        Me.Lin_CWg105.Y1 = 20
        Me.Lin_CWg105.Y2 = 0
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Lbl_cwg232)
        Me.Panel159.Controls.Add(Me.Lbl_cwg231)
        Me.Panel159.Controls.Add(Me.Lbl_cwg230)
        Me.Panel159.Controls.Add(Me.ShapeContainer25)
        Me.Panel159.Location = New System.Drawing.Point(344, 198)
        Me.Panel159.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(202, 23)
        Me.Panel159.TabIndex = 56
        '
        'Lbl_cwg232
        '
        Me.Lbl_cwg232.AutoSize = True
        Me.Lbl_cwg232.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg232.Location = New System.Drawing.Point(125, 4)
        Me.Lbl_cwg232.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg232.Name = "Lbl_cwg232"
        Me.Lbl_cwg232.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg232.TabIndex = 19
        Me.Lbl_cwg232.Text = "1.000"
        '
        'Lbl_cwg231
        '
        Me.Lbl_cwg231.AutoSize = True
        Me.Lbl_cwg231.Location = New System.Drawing.Point(89, 4)
        Me.Lbl_cwg231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg231.Name = "Lbl_cwg231"
        Me.Lbl_cwg231.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_cwg231.TabIndex = 18
        Me.Lbl_cwg231.Text = "≦"
        '
        'Lbl_cwg230
        '
        Me.Lbl_cwg230.AutoSize = True
        Me.Lbl_cwg230.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_cwg230.Location = New System.Drawing.Point(35, 4)
        Me.Lbl_cwg230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_cwg230.Name = "Lbl_cwg230"
        Me.Lbl_cwg230.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_cwg230.TabIndex = 17
        Me.Lbl_cwg230.Text = "*.***"
        '
        'ShapeContainer25
        '
        Me.ShapeContainer25.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer25.Margin = New System.Windows.Forms.Padding(0)
    End Sub

End Class
