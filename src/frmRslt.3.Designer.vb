Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Panel161
        '
        Me.Panel161.Controls.Add(Me.Label105)
        Me.Panel161.Location = New System.Drawing.Point(226, 33)
        Me.Panel161.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(320, 34)
        Me.Panel161.TabIndex = 20
        '
        'Lbl_c_Std3
        '
        Me.Lbl_c_Std3.AutoSize = True
        Me.Lbl_c_Std3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Std3.Location = New System.Drawing.Point(21, 9)
        Me.Lbl_c_Std3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Std3.Name = "Lbl_c_Std3"
        Me.Lbl_c_Std3.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Std3.TabIndex = 5
        Me.Lbl_c_Std3.Text = "***.***"
        '
        'Lbl_c_Std4
        '
        Me.Lbl_c_Std4.AutoSize = True
        Me.Lbl_c_Std4.Location = New System.Drawing.Point(111, 9)
        Me.Lbl_c_Std4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Std4.Name = "Lbl_c_Std4"
        Me.Lbl_c_Std4.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_c_Std4.TabIndex = 6
        Me.Lbl_c_Std4.Text = "≦"
        '
        'Lbl_c_Std5
        '
        Me.Lbl_c_Std5.AutoSize = True
        Me.Lbl_c_Std5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Std5.Location = New System.Drawing.Point(160, 9)
        Me.Lbl_c_Std5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Std5.Name = "Lbl_c_Std5"
        Me.Lbl_c_Std5.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Std5.TabIndex = 7
        Me.Lbl_c_Std5.Text = "***.***"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(263, 9)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(32, 15)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "(本)"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label24)
        Me.Panel30.Location = New System.Drawing.Point(1, 0)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(146, 67)
        Me.Panel30.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(48, 30)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 15)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "スタッド"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label93)
        Me.Panel52.Location = New System.Drawing.Point(146, 33)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(81, 34)
        Me.Panel52.TabIndex = 19
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(23, 9)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(37, 15)
        Me.Label93.TabIndex = 2
        Me.Label93.Text = "下部"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Lbl_c_Std0)
        Me.Panel28.Controls.Add(Me.Lbl_c_Std1)
        Me.Panel28.Controls.Add(Me.Lbl_c_Std2)
        Me.Panel28.Controls.Add(Me.Label22)
        Me.Panel28.Location = New System.Drawing.Point(226, 0)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(320, 34)
        Me.Panel28.TabIndex = 10
        '
        'Lbl_c_Std0
        '
        Me.Lbl_c_Std0.AutoSize = True
        Me.Lbl_c_Std0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Std0.Location = New System.Drawing.Point(21, 9)
        Me.Lbl_c_Std0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Std0.Name = "Lbl_c_Std0"
        Me.Lbl_c_Std0.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Std0.TabIndex = 5
        Me.Lbl_c_Std0.Text = "***.***"
        '
        'Lbl_c_Std1
        '
        Me.Lbl_c_Std1.AutoSize = True
        Me.Lbl_c_Std1.Location = New System.Drawing.Point(111, 9)
        Me.Lbl_c_Std1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Std1.Name = "Lbl_c_Std1"
        Me.Lbl_c_Std1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_c_Std1.TabIndex = 6
        Me.Lbl_c_Std1.Text = "≦"
        '
        'Lbl_c_Std2
        '
        Me.Lbl_c_Std2.AutoSize = True
        Me.Lbl_c_Std2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Std2.Location = New System.Drawing.Point(160, 9)
        Me.Lbl_c_Std2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Std2.Name = "Lbl_c_Std2"
        Me.Lbl_c_Std2.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Std2.TabIndex = 7
        Me.Lbl_c_Std2.Text = "***.***"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(263, 9)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 15)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "(本)"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label84)
        Me.Panel45.Location = New System.Drawing.Point(146, 0)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(81, 34)
        Me.Panel45.TabIndex = 18
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(23, 9)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(37, 15)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "上部"
        '
        'Pnl_gm402
        '
        Me.Pnl_gm402.Controls.Add(Me.Panel48)
        Me.Pnl_gm402.Controls.Add(Me.Panel36)
        Me.Pnl_gm402.Controls.Add(Me.Panel40)
        Me.Pnl_gm402.Controls.Add(Me.Panel42)
        Me.Pnl_gm402.Controls.Add(Me.Panel43)
        Me.Pnl_gm402.Controls.Add(Me.Panel46)
        Me.Pnl_gm402.Location = New System.Drawing.Point(3, 120)
        Me.Pnl_gm402.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm402.Name = "Pnl_gm402"
        Me.Pnl_gm402.Size = New System.Drawing.Size(575, 67)
        Me.Pnl_gm402.TabIndex = 17
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label82)
        Me.Panel48.Location = New System.Drawing.Point(1, 33)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(146, 34)
        Me.Panel48.TabIndex = 26
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(37, 9)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(67, 15)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "使用限界"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Lbl_c_Gnk3)
        Me.Panel36.Controls.Add(Me.Lbl_c_Gnk4)
        Me.Panel36.Controls.Add(Me.Lbl_c_Gnk5)
        Me.Panel36.Location = New System.Drawing.Point(226, 33)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(320, 34)
        Me.Panel36.TabIndex = 25
        '
        'Lbl_c_Gnk3
        '
        Me.Lbl_c_Gnk3.AutoSize = True
        Me.Lbl_c_Gnk3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Gnk3.Location = New System.Drawing.Point(21, 9)
        Me.Lbl_c_Gnk3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Gnk3.Name = "Lbl_c_Gnk3"
        Me.Lbl_c_Gnk3.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Gnk3.TabIndex = 5
        Me.Lbl_c_Gnk3.Text = "***.***"
        '
        'Lbl_c_Gnk4
        '
        Me.Lbl_c_Gnk4.AutoSize = True
        Me.Lbl_c_Gnk4.Location = New System.Drawing.Point(111, 9)
        Me.Lbl_c_Gnk4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Gnk4.Name = "Lbl_c_Gnk4"
        Me.Lbl_c_Gnk4.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_c_Gnk4.TabIndex = 6
        Me.Lbl_c_Gnk4.Text = "≦"
        '
        'Lbl_c_Gnk5
        '
        Me.Lbl_c_Gnk5.AutoSize = True
        Me.Lbl_c_Gnk5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Gnk5.Location = New System.Drawing.Point(160, 9)
        Me.Lbl_c_Gnk5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Gnk5.Name = "Lbl_c_Gnk5"
        Me.Lbl_c_Gnk5.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Gnk5.TabIndex = 7
        Me.Lbl_c_Gnk5.Text = "***.***"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label34)
        Me.Panel40.Location = New System.Drawing.Point(146, 33)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(81, 34)
        Me.Panel40.TabIndex = 24
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(11, 1)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 30)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "曲げ　　ひび割れ"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label35)
        Me.Panel42.Location = New System.Drawing.Point(146, 0)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(81, 34)
        Me.Panel42.TabIndex = 23
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(23, 9)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 15)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "曲げ"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label36)
        Me.Panel43.Location = New System.Drawing.Point(1, 0)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(146, 34)
        Me.Panel43.TabIndex = 22
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(37, 9)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 15)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "終局限界"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Lbl_c_Gnk0)
        Me.Panel46.Controls.Add(Me.Lbl_c_Gnk1)
        Me.Panel46.Controls.Add(Me.Lbl_c_Gnk2)
        Me.Panel46.Location = New System.Drawing.Point(226, 0)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(320, 34)
        Me.Panel46.TabIndex = 21
        '
        'Lbl_c_Gnk0
        '
        Me.Lbl_c_Gnk0.AutoSize = True
        Me.Lbl_c_Gnk0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Gnk0.Location = New System.Drawing.Point(21, 9)
        Me.Lbl_c_Gnk0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Gnk0.Name = "Lbl_c_Gnk0"
        Me.Lbl_c_Gnk0.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Gnk0.TabIndex = 5
        Me.Lbl_c_Gnk0.Text = "***.***"
        '
        'Lbl_c_Gnk1
        '
        Me.Lbl_c_Gnk1.AutoSize = True
        Me.Lbl_c_Gnk1.Location = New System.Drawing.Point(111, 9)
        Me.Lbl_c_Gnk1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Gnk1.Name = "Lbl_c_Gnk1"
        Me.Lbl_c_Gnk1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_c_Gnk1.TabIndex = 6
        Me.Lbl_c_Gnk1.Text = "≦"
        '
        'Lbl_c_Gnk2
        '
        Me.Lbl_c_Gnk2.AutoSize = True
        Me.Lbl_c_Gnk2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Gnk2.Location = New System.Drawing.Point(160, 9)
        Me.Lbl_c_Gnk2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Gnk2.Name = "Lbl_c_Gnk2"
        Me.Lbl_c_Gnk2.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Gnk2.TabIndex = 7
        Me.Lbl_c_Gnk2.Text = "***.***"
        '
        'Pnl_gm401
        '
        Me.Pnl_gm401.Controls.Add(Me.Panel53)
        Me.Pnl_gm401.Controls.Add(Me.Panel60)
        Me.Pnl_gm401.Controls.Add(Me.Panel54)
        Me.Pnl_gm401.Location = New System.Drawing.Point(3, 54)
        Me.Pnl_gm401.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm401.Name = "Pnl_gm401"
        Me.Pnl_gm401.Size = New System.Drawing.Size(575, 67)
        Me.Pnl_gm401.TabIndex = 16
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label43)
        Me.Panel53.Location = New System.Drawing.Point(1, 0)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(146, 67)
        Me.Panel53.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(44, 28)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 15)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "応力度"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Lbl_KJ401)
        Me.Panel60.Location = New System.Drawing.Point(146, 0)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(81, 67)
        Me.Panel60.TabIndex = 5
        '
        'Lbl_KJ401
        '
        Me.Lbl_KJ401.AutoSize = True
        Me.Lbl_KJ401.Location = New System.Drawing.Point(23, 28)
        Me.Lbl_KJ401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ401.Name = "Lbl_KJ401"
        Me.Lbl_KJ401.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_KJ401.TabIndex = 2
        Me.Lbl_KJ401.Text = "圧縮"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Pnl_Joken401)
        Me.Panel54.Controls.Add(Me.Pnl_Joken400)
        Me.Panel54.Location = New System.Drawing.Point(226, 0)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(320, 67)
        Me.Panel54.TabIndex = 8
        '
        'Pnl_Joken401
        '
        Me.Pnl_Joken401.Controls.Add(Me.Lbl_c_Ork3)
        Me.Pnl_Joken401.Controls.Add(Me.Panel55)
        Me.Pnl_Joken401.Controls.Add(Me.Lbl_c_Ork4)
        Me.Pnl_Joken401.Controls.Add(Me.Lbl_c_Ork5)
        Me.Pnl_Joken401.Location = New System.Drawing.Point(3, 36)
        Me.Pnl_Joken401.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Joken401.Name = "Pnl_Joken401"
        Me.Pnl_Joken401.Size = New System.Drawing.Size(311, 22)
        Me.Pnl_Joken401.TabIndex = 11
        '
        'Lbl_c_Ork3
        '
        Me.Lbl_c_Ork3.AutoSize = True
        Me.Lbl_c_Ork3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Ork3.Location = New System.Drawing.Point(19, 4)
        Me.Lbl_c_Ork3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork3.Name = "Lbl_c_Ork3"
        Me.Lbl_c_Ork3.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Ork3.TabIndex = 2
        Me.Lbl_c_Ork3.Text = "***.***"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Label80)
        Me.Panel55.Controls.Add(Me.Lbl_c_Ork7)
        Me.Panel55.Location = New System.Drawing.Point(229, 0)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(76, 22)
        Me.Panel55.TabIndex = 9
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(41, 0)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(11, 10)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "2"
        '
        'Lbl_c_Ork7
        '
        Me.Lbl_c_Ork7.AutoSize = True
        Me.Lbl_c_Ork7.Location = New System.Drawing.Point(3, 5)
        Me.Lbl_c_Ork7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork7.Name = "Lbl_c_Ork7"
        Me.Lbl_c_Ork7.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_c_Ork7.TabIndex = 7
        Me.Lbl_c_Ork7.Text = "(kN/m )"
        '
        'Lbl_c_Ork4
        '
        Me.Lbl_c_Ork4.AutoSize = True
        Me.Lbl_c_Ork4.Location = New System.Drawing.Point(108, 4)
        Me.Lbl_c_Ork4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork4.Name = "Lbl_c_Ork4"
        Me.Lbl_c_Ork4.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_c_Ork4.TabIndex = 3
        Me.Lbl_c_Ork4.Text = "≦"
        '
        'Lbl_c_Ork5
        '
        Me.Lbl_c_Ork5.AutoSize = True
        Me.Lbl_c_Ork5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Ork5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_c_Ork5.Location = New System.Drawing.Point(157, 4)
        Me.Lbl_c_Ork5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork5.Name = "Lbl_c_Ork5"
        Me.Lbl_c_Ork5.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Ork5.TabIndex = 4
        Me.Lbl_c_Ork5.Text = "***.***"
        '
        'Pnl_Joken400
        '
        Me.Pnl_Joken400.Controls.Add(Me.Lbl_c_Ork0)
        Me.Pnl_Joken400.Controls.Add(Me.Panel44)
        Me.Pnl_Joken400.Controls.Add(Me.Lbl_c_Ork1)
        Me.Pnl_Joken400.Controls.Add(Me.Lbl_c_Ork2)
        Me.Pnl_Joken400.Location = New System.Drawing.Point(3, 9)
        Me.Pnl_Joken400.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Joken400.Name = "Pnl_Joken400"
        Me.Pnl_Joken400.Size = New System.Drawing.Size(311, 22)
        Me.Pnl_Joken400.TabIndex = 10
        '
        'Lbl_c_Ork0
        '
        Me.Lbl_c_Ork0.AutoSize = True
        Me.Lbl_c_Ork0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Ork0.Location = New System.Drawing.Point(19, 4)
        Me.Lbl_c_Ork0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork0.Name = "Lbl_c_Ork0"
        Me.Lbl_c_Ork0.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Ork0.TabIndex = 2
        Me.Lbl_c_Ork0.Text = "***.***"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Lbl_c_Ork8)
        Me.Panel44.Controls.Add(Me.Lbl_c_Ork6)
        Me.Panel44.Location = New System.Drawing.Point(229, 0)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(76, 22)
        Me.Panel44.TabIndex = 9
        '
        'Lbl_c_Ork8
        '
        Me.Lbl_c_Ork8.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Ork8.Location = New System.Drawing.Point(40, 0)
        Me.Lbl_c_Ork8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork8.Name = "Lbl_c_Ork8"
        Me.Lbl_c_Ork8.Size = New System.Drawing.Size(11, 10)
        Me.Lbl_c_Ork8.TabIndex = 3
        Me.Lbl_c_Ork8.Text = "2"
        '
        'Lbl_c_Ork6
        '
        Me.Lbl_c_Ork6.AutoSize = True
        Me.Lbl_c_Ork6.Location = New System.Drawing.Point(3, 5)
        Me.Lbl_c_Ork6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork6.Name = "Lbl_c_Ork6"
        Me.Lbl_c_Ork6.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_c_Ork6.TabIndex = 7
        Me.Lbl_c_Ork6.Text = "(kN/m )"
        '
        'Lbl_c_Ork1
        '
        Me.Lbl_c_Ork1.AutoSize = True
        Me.Lbl_c_Ork1.Location = New System.Drawing.Point(108, 4)
        Me.Lbl_c_Ork1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork1.Name = "Lbl_c_Ork1"
        Me.Lbl_c_Ork1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_c_Ork1.TabIndex = 3
        Me.Lbl_c_Ork1.Text = "≦"
        '
        'Lbl_c_Ork2
        '
        Me.Lbl_c_Ork2.AutoSize = True
        Me.Lbl_c_Ork2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Ork2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_c_Ork2.Location = New System.Drawing.Point(157, 4)
        Me.Lbl_c_Ork2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_c_Ork2.Name = "Lbl_c_Ork2"
        Me.Lbl_c_Ork2.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_c_Ork2.TabIndex = 4
        Me.Lbl_c_Ork2.Text = "***.***"
        '
        'Pnl_gm400
        '
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm403)
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm402)
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm401)
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm400)
        Me.Pnl_gm400.Controls.Add(Me.Cmb_Lst04)
        Me.Pnl_gm400.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm400.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm400.Name = "Pnl_gm400"
        Me.Pnl_gm400.Size = New System.Drawing.Size(144, 51)
        Me.Pnl_gm400.TabIndex = 0
        '
        'Btn_gm403
        '
        Me.Btn_gm403.Location = New System.Drawing.Point(108, 24)
        Me.Btn_gm403.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm403.Name = "Btn_gm403"
        Me.Btn_gm403.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm403.TabIndex = 4
        Me.Btn_gm403.Text = ">>"
        Me.Btn_gm403.UseVisualStyleBackColor = True
        '
        'Btn_gm402
        '
        Me.Btn_gm402.Location = New System.Drawing.Point(72, 24)
        Me.Btn_gm402.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm402.Name = "Btn_gm402"
        Me.Btn_gm402.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm402.TabIndex = 3
        Me.Btn_gm402.Text = ">"
        Me.Btn_gm402.UseVisualStyleBackColor = True
        '
        'Btn_gm401
        '
        Me.Btn_gm401.Location = New System.Drawing.Point(36, 24)
        Me.Btn_gm401.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm401.Name = "Btn_gm401"
        Me.Btn_gm401.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm401.TabIndex = 2
        Me.Btn_gm401.Text = "<"
        Me.Btn_gm401.UseVisualStyleBackColor = True
        '
        'Btn_gm400
        '
        Me.Btn_gm400.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm400.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm400.Name = "Btn_gm400"
        Me.Btn_gm400.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm400.TabIndex = 1
        Me.Btn_gm400.Text = "<<"
        Me.Btn_gm400.UseVisualStyleBackColor = True
        '
        'Cmb_Lst04
        '
        Me.Cmb_Lst04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst04.FormattingEnabled = True
        Me.Cmb_Lst04.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst04.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst04.Name = "Cmb_Lst04"
        Me.Cmb_Lst04.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_Lst04.TabIndex = 1
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Lbl_KJ400)
        Me.Panel59.Location = New System.Drawing.Point(149, 4)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(319, 51)
        Me.Panel59.TabIndex = 4
        '
        'Lbl_KJ400
        '
        Me.Lbl_KJ400.AutoSize = True
        Me.Lbl_KJ400.Location = New System.Drawing.Point(55, 16)
        Me.Lbl_KJ400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ400.Name = "Lbl_KJ400"
        Me.Lbl_KJ400.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_KJ400.TabIndex = 2
        Me.Lbl_KJ400.Text = "検討条件"
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Panel14)
        Me.Tab_P001.Controls.Add(Me.Panel13)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Size = New System.Drawing.Size(800, 287)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "杭頭部"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Pnl_gm102)
        Me.Panel14.Controls.Add(Me.Pnl_gm101)
        Me.Panel14.Controls.Add(Me.Pnl_gm103)
        Me.Panel14.Controls.Add(Me.Pnl_gm100)
        Me.Panel14.Controls.Add(Me.Panel23)
        Me.Panel14.Location = New System.Drawing.Point(107, 8)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(629, 240)
        Me.Panel14.TabIndex = 13
        '
        'Pnl_gm102
        '
        Me.Pnl_gm102.Controls.Add(Me.Panel72)
        Me.Pnl_gm102.Controls.Add(Me.Panel69)
        Me.Pnl_gm102.Controls.Add(Me.Panel58)
        Me.Pnl_gm102.Controls.Add(Me.Panel65)
        Me.Pnl_gm102.Controls.Add(Me.Panel67)
        Me.Pnl_gm102.Controls.Add(Me.Panel68)
        Me.Pnl_gm102.Controls.Add(Me.Panel64)
        Me.Pnl_gm102.Controls.Add(Me.Panel66)
        Me.Pnl_gm102.Controls.Add(Me.Panel70)
        Me.Pnl_gm102.Controls.Add(Me.Panel75)
        Me.Pnl_gm102.Location = New System.Drawing.Point(566, 63)
        Me.Pnl_gm102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm102.Name = "Pnl_gm102"
        Me.Pnl_gm102.Size = New System.Drawing.Size(555, 156)
        Me.Pnl_gm102.TabIndex = 16
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Lbl_Gnk020)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk019)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk018)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk017)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk016)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk015)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk014)
        Me.Panel72.Controls.Add(Me.ShapeContainer8)
        Me.Panel72.Location = New System.Drawing.Point(1, 110)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(546, 23)
        Me.Panel72.TabIndex = 17
        '
        'Lbl_Gnk020
        '
        Me.Lbl_Gnk020.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk020.Location = New System.Drawing.Point(479, 1)
        Me.Lbl_Gnk020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk020.Name = "Lbl_Gnk020"
        Me.Lbl_Gnk020.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_Gnk020.TabIndex = 3
        Me.Lbl_Gnk020.Text = "2"
        '
        'Lbl_Gnk019
        '
        Me.Lbl_Gnk019.AutoSize = True
        Me.Lbl_Gnk019.Location = New System.Drawing.Point(440, 5)
        Me.Lbl_Gnk019.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk019.Name = "Lbl_Gnk019"
        Me.Lbl_Gnk019.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_Gnk019.TabIndex = 2
        Me.Lbl_Gnk019.Text = "(kN/m )"
        '
        'Lbl_Gnk018
        '
        Me.Lbl_Gnk018.AutoSize = True
        Me.Lbl_Gnk018.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk018.Location = New System.Drawing.Point(377, 4)
        Me.Lbl_Gnk018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk018.Name = "Lbl_Gnk018"
        Me.Lbl_Gnk018.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Gnk018.TabIndex = 10
        Me.Lbl_Gnk018.Text = "100.000"
        '
        'Lbl_Gnk017
        '
        Me.Lbl_Gnk017.AutoSize = True
        Me.Lbl_Gnk017.Location = New System.Drawing.Point(289, 4)
        Me.Lbl_Gnk017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk017.Name = "Lbl_Gnk017"
        Me.Lbl_Gnk017.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_Gnk017.TabIndex = 9
        Me.Lbl_Gnk017.Text = "fpcd/γb ="
        '
        'Lbl_Gnk016
        '
        Me.Lbl_Gnk016.AutoSize = True
        Me.Lbl_Gnk016.Location = New System.Drawing.Point(263, 6)
        Me.Lbl_Gnk016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk016.Name = "Lbl_Gnk016"
        Me.Lbl_Gnk016.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk016.TabIndex = 8
        Me.Lbl_Gnk016.Text = "≦"
        '
        'Lbl_Gnk015
        '
        Me.Lbl_Gnk015.AutoSize = True
        Me.Lbl_Gnk015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk015.Location = New System.Drawing.Point(144, 4)
        Me.Lbl_Gnk015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk015.Name = "Lbl_Gnk015"
        Me.Lbl_Gnk015.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk015.TabIndex = 7
        Me.Lbl_Gnk015.Text = "1.000"
        '
        'Lbl_Gnk014
        '
        Me.Lbl_Gnk014.AutoSize = True
        Me.Lbl_Gnk014.Location = New System.Drawing.Point(84, 4)
        Me.Lbl_Gnk014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk014.Name = "Lbl_Gnk014"
        Me.Lbl_Gnk014.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Gnk014.TabIndex = 2
        Me.Lbl_Gnk014.Text = "τh ="
        '
        'ShapeContainer8
        '
        Me.ShapeContainer8.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer8.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer8.Name = "ShapeContainer8"
        Me.ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk003})
        Me.ShapeContainer8.Size = New System.Drawing.Size(544, 21)
        Me.ShapeContainer8.TabIndex = 11
        Me.ShapeContainer8.TabStop = False
        '
        'Lin_Gnk003
        '
        Me.Lin_Gnk003.Name = "Lin_Gnk003"
        Me.Lin_Gnk003.X1 = 0
        Me.Lin_Gnk003.X2 = 545
        Me.Lin_Gnk003.Y1 = 20
        Me.Lin_Gnk003.Y2 = 0
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label53)
        Me.Panel69.Location = New System.Drawing.Point(1, 88)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(546, 23)
        Me.Panel69.TabIndex = 16
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(137, 4)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(252, 15)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "水平方向の押し抜きせん断に対する照査"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label42)
        Me.Panel58.Location = New System.Drawing.Point(1, 44)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(273, 23)
        Me.Panel58.TabIndex = 12
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(17, 4)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(217, 15)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "押込み力／引抜き力に対する照査"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label46)
        Me.Panel65.Location = New System.Drawing.Point(273, 44)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(274, 23)
        Me.Panel65.TabIndex = 13
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(52, 4)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(170, 15)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "曲げモーメントに対する照査"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Lbl_Gnk008)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk007)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk006)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk005)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk004)
        Me.Panel67.Controls.Add(Me.ShapeContainer6)
        Me.Panel67.Location = New System.Drawing.Point(1, 66)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(273, 23)
        Me.Panel67.TabIndex = 14
        '
        'Lbl_Gnk008
        '
        Me.Lbl_Gnk008.AutoSize = True
        Me.Lbl_Gnk008.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_Gnk008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk008.Name = "Lbl_Gnk008"
        Me.Lbl_Gnk008.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_Gnk008.TabIndex = 9
        Me.Lbl_Gnk008.Text = "(m)"
        '
        'Lbl_Gnk007
        '
        Me.Lbl_Gnk007.AutoSize = True
        Me.Lbl_Gnk007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk007.Location = New System.Drawing.Point(140, 4)
        Me.Lbl_Gnk007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk007.Name = "Lbl_Gnk007"
        Me.Lbl_Gnk007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk007.TabIndex = 8
        Me.Lbl_Gnk007.Text = "1.000"
        '
        'Lbl_Gnk006
        '
        Me.Lbl_Gnk006.AutoSize = True
        Me.Lbl_Gnk006.Location = New System.Drawing.Point(108, 5)
        Me.Lbl_Gnk006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk006.Name = "Lbl_Gnk006"
        Me.Lbl_Gnk006.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk006.TabIndex = 7
        Me.Lbl_Gnk006.Text = "≦"
        '
        'Lbl_Gnk005
        '
        Me.Lbl_Gnk005.AutoSize = True
        Me.Lbl_Gnk005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk005.Location = New System.Drawing.Point(57, 4)
        Me.Lbl_Gnk005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk005.Name = "Lbl_Gnk005"
        Me.Lbl_Gnk005.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk005.TabIndex = 6
        Me.Lbl_Gnk005.Text = "1.000"
        '
        'Lbl_Gnk004
        '
        Me.Lbl_Gnk004.AutoSize = True
        Me.Lbl_Gnk004.Location = New System.Drawing.Point(20, 4)
        Me.Lbl_Gnk004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk004.Name = "Lbl_Gnk004"
        Me.Lbl_Gnk004.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Gnk004.TabIndex = 2
        Me.Lbl_Gnk004.Text = "L = "
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk001})
        Me.ShapeContainer6.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer6.TabIndex = 10
        Me.ShapeContainer6.TabStop = False
        '
        'Lin_Gnk001
        '
        Me.Lin_Gnk001.Name = "Lin_Gnk001"
        Me.Lin_Gnk001.X1 = 0
        Me.Lin_Gnk001.X2 = 270
        Me.Lin_Gnk001.Y1 = 20
        Me.Lin_Gnk001.Y2 = 0
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Lbl_Gnk013)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk012)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk011)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk010)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk009)
        Me.Panel68.Controls.Add(Me.ShapeContainer7)
        Me.Panel68.Location = New System.Drawing.Point(273, 66)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(274, 23)
        Me.Panel68.TabIndex = 15
        '
        'Lbl_Gnk013
        '
        Me.Lbl_Gnk013.AutoSize = True
        Me.Lbl_Gnk013.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_Gnk013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk013.Name = "Lbl_Gnk013"
        Me.Lbl_Gnk013.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_Gnk013.TabIndex = 14
        Me.Lbl_Gnk013.Text = "(m)"
        '
        'Lbl_Gnk012
        '
        Me.Lbl_Gnk012.AutoSize = True
        Me.Lbl_Gnk012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk012.Location = New System.Drawing.Point(140, 4)
        Me.Lbl_Gnk012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk012.Name = "Lbl_Gnk012"
        Me.Lbl_Gnk012.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk012.TabIndex = 13
        Me.Lbl_Gnk012.Text = "1.000"
        '
        'Lbl_Gnk011
        '
        Me.Lbl_Gnk011.AutoSize = True
        Me.Lbl_Gnk011.Location = New System.Drawing.Point(108, 5)
        Me.Lbl_Gnk011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk011.Name = "Lbl_Gnk011"
        Me.Lbl_Gnk011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk011.TabIndex = 12
        Me.Lbl_Gnk011.Text = "≦"
        '
        'Lbl_Gnk010
        '
        Me.Lbl_Gnk010.AutoSize = True
        Me.Lbl_Gnk010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk010.Location = New System.Drawing.Point(57, 4)
        Me.Lbl_Gnk010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk010.Name = "Lbl_Gnk010"
        Me.Lbl_Gnk010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk010.TabIndex = 11
        Me.Lbl_Gnk010.Text = "1.000"
        '
        'Lbl_Gnk009
        '
        Me.Lbl_Gnk009.AutoSize = True
        Me.Lbl_Gnk009.Location = New System.Drawing.Point(20, 4)
        Me.Lbl_Gnk009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk009.Name = "Lbl_Gnk009"
        Me.Lbl_Gnk009.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Gnk009.TabIndex = 10
        Me.Lbl_Gnk009.Text = "L = "
        '
        'ShapeContainer7
        '
        Me.ShapeContainer7.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk002})
        Me.ShapeContainer7.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer7.TabIndex = 15
        Me.ShapeContainer7.TabStop = False
        '
        'Lin_Gnk002
        '
        Me.Lin_Gnk002.Name = "Lin_Gnk002"
        Me.Lin_Gnk002.X1 = 0
        Me.Lin_Gnk002.X2 = 270
        Me.Lin_Gnk002.Y1 = 20
        Me.Lin_Gnk002.Y2 = 0
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label45)
        Me.Panel64.Location = New System.Drawing.Point(1, 0)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(273, 23)
        Me.Panel64.TabIndex = 5
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(49, 4)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(169, 15)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "押抜きせん断に対する照査"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label47)
        Me.Panel66.Location = New System.Drawing.Point(273, 0)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(274, 23)
        Me.Panel66.TabIndex = 7
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(52, 4)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(169, 15)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "引抜きせん断に対する照査"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Lbl_Gnk003)
        Me.Panel70.Controls.Add(Me.Lbl_Gnk002)
        Me.Panel70.Controls.Add(Me.Lbl_Gnk001)
        Me.Panel70.Controls.Add(Me.Lbl_Gnk000)
        Me.Panel70.Controls.Add(Me.ShapeContainer5)
        Me.Panel70.Location = New System.Drawing.Point(1, 22)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(273, 23)
        Me.Panel70.TabIndex = 10
        '
        'Lbl_Gnk003
        '
        Me.Lbl_Gnk003.AutoSize = True
        Me.Lbl_Gnk003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk003.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_Gnk003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk003.Name = "Lbl_Gnk003"
        Me.Lbl_Gnk003.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk003.TabIndex = 5
        Me.Lbl_Gnk003.Text = "1.000"
        '
        'Lbl_Gnk002
        '
        Me.Lbl_Gnk002.AutoSize = True
        Me.Lbl_Gnk002.Location = New System.Drawing.Point(185, 5)
        Me.Lbl_Gnk002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk002.Name = "Lbl_Gnk002"
        Me.Lbl_Gnk002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk002.TabIndex = 4
        Me.Lbl_Gnk002.Text = "≦"
        '
        'Lbl_Gnk001
        '
        Me.Lbl_Gnk001.AutoSize = True
        Me.Lbl_Gnk001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk001.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_Gnk001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk001.Name = "Lbl_Gnk001"
        Me.Lbl_Gnk001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk001.TabIndex = 3
        Me.Lbl_Gnk001.Text = "1.000"
        '
        'Lbl_Gnk000
        '
        Me.Lbl_Gnk000.AutoSize = True
        Me.Lbl_Gnk000.Location = New System.Drawing.Point(20, 4)
        Me.Lbl_Gnk000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk000.Name = "Lbl_Gnk000"
        Me.Lbl_Gnk000.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_Gnk000.TabIndex = 2
        Me.Lbl_Gnk000.Text = "γi・Sd・Vpcd ="
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk000})
        Me.ShapeContainer5.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer5.TabIndex = 6
        Me.ShapeContainer5.TabStop = False
        '
        'Lin_Gnk000
        '
        Me.Lin_Gnk000.Name = "Lin_Gnk000"
        Me.Lin_Gnk000.X1 = 0
        Me.Lin_Gnk000.X2 = 270
        Me.Lin_Gnk000.Y1 = 20
        Me.Lin_Gnk000.Y2 = 0
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Lbl_Gnk024)
        Me.Panel75.Controls.Add(Me.Lbl_Gnk023)
        Me.Panel75.Controls.Add(Me.Lbl_Gnk022)
        Me.Panel75.Controls.Add(Me.Lbl_Gnk021)
        Me.Panel75.Controls.Add(Me.ShapeContainer4)
        Me.Panel75.Location = New System.Drawing.Point(273, 22)
        Me.Panel75.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(274, 23)
        Me.Panel75.TabIndex = 11
        '
        'Lbl_Gnk024
        '
        Me.Lbl_Gnk024.AutoSize = True
        Me.Lbl_Gnk024.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk024.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_Gnk024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk024.Name = "Lbl_Gnk024"
        Me.Lbl_Gnk024.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk024.TabIndex = 9
        Me.Lbl_Gnk024.Text = "1.000"
        '
        'Lbl_Gnk023
        '
        Me.Lbl_Gnk023.AutoSize = True
        Me.Lbl_Gnk023.Location = New System.Drawing.Point(185, 5)
        Me.Lbl_Gnk023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk023.Name = "Lbl_Gnk023"
        Me.Lbl_Gnk023.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk023.TabIndex = 8
        Me.Lbl_Gnk023.Text = "≦"
        '
        'Lbl_Gnk022
        '
        Me.Lbl_Gnk022.AutoSize = True
        Me.Lbl_Gnk022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk022.Location = New System.Drawing.Point(135, 4)
        Me.Lbl_Gnk022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk022.Name = "Lbl_Gnk022"
        Me.Lbl_Gnk022.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk022.TabIndex = 7
        Me.Lbl_Gnk022.Text = "1.000"
        '
        'Lbl_Gnk021
        '
        Me.Lbl_Gnk021.AutoSize = True
        Me.Lbl_Gnk021.Location = New System.Drawing.Point(20, 4)
        Me.Lbl_Gnk021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk021.Name = "Lbl_Gnk021"
        Me.Lbl_Gnk021.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_Gnk021.TabIndex = 6
        Me.Lbl_Gnk021.Text = "γi・Sd・Vpcd ="
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk004})
        Me.ShapeContainer4.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer4.TabIndex = 10
        Me.ShapeContainer4.TabStop = False
        '
        'Lin_Gnk004
        '
        Me.Lin_Gnk004.Name = "Lin_Gnk004"
        Me.Lin_Gnk004.X1 = 0
        Me.Lin_Gnk004.X2 = 270
        Me.Lin_Gnk004.Y1 = 20
        Me.Lin_Gnk004.Y2 = 0
        '
        'Pnl_gm101
        '
        Me.Pnl_gm101.Controls.Add(Me.Panel78)
        Me.Pnl_gm101.Controls.Add(Me.Panel82)
        Me.Pnl_gm101.Controls.Add(Me.Panel86)
        Me.Pnl_gm101.Controls.Add(Me.Panel163)
        Me.Pnl_gm101.Controls.Add(Me.Panel164)
        Me.Pnl_gm101.Controls.Add(Me.Panel165)
        Me.Pnl_gm101.Controls.Add(Me.Panel166)
        Me.Pnl_gm101.Controls.Add(Me.Panel83)
        Me.Pnl_gm101.Controls.Add(Me.Panel79)
        Me.Pnl_gm101.Controls.Add(Me.Panel84)
        Me.Pnl_gm101.Controls.Add(Me.Panel85)
        Me.Pnl_gm101.Controls.Add(Me.Panel80)
        Me.Pnl_gm101.Controls.Add(Me.Panel81)
        Me.Pnl_gm101.Controls.Add(Me.Panel87)
        Me.Pnl_gm101.Location = New System.Drawing.Point(593, 10)
        Me.Pnl_gm101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm101.Name = "Pnl_gm101"
        Me.Pnl_gm101.Size = New System.Drawing.Size(553, 195)
        Me.Pnl_gm101.TabIndex = 17
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Lbl_KTk02)
        Me.Panel78.Controls.Add(Me.Lbl_KTk01)
        Me.Panel78.Controls.Add(Me.Lbl_KTk00)
        Me.Panel78.Controls.Add(Me.ShapeContainer1)
        Me.Panel78.Location = New System.Drawing.Point(1, 44)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(273, 23)
        Me.Panel78.TabIndex = 12
        '
        'Lbl_KTk02
        '
        Me.Lbl_KTk02.AutoSize = True
        Me.Lbl_KTk02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk02.Location = New System.Drawing.Point(156, 4)
        Me.Lbl_KTk02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk02.Name = "Lbl_KTk02"
        Me.Lbl_KTk02.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_KTk02.TabIndex = 4
        Me.Lbl_KTk02.Text = "σcv = **.***"
        '
        'Lbl_KTk01
        '
        Me.Lbl_KTk01.AutoSize = True
        Me.Lbl_KTk01.Location = New System.Drawing.Point(121, 4)
        Me.Lbl_KTk01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk01.Name = "Lbl_KTk01"
        Me.Lbl_KTk01.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_KTk01.TabIndex = 5
        Me.Lbl_KTk01.Text = "≦"
        '
        'Lbl_KTk00
        '
        Me.Lbl_KTk00.AutoSize = True
        Me.Lbl_KTk00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk00.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_KTk00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk00.Name = "Lbl_KTk00"
        Me.Lbl_KTk00.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_KTk00.TabIndex = 2
        Me.Lbl_KTk00.Text = "σca = **.***"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk00})
        Me.ShapeContainer1.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer1.TabIndex = 3
        Me.ShapeContainer1.TabStop = False
        '
        'Lin_KTk00
        '
        Me.Lin_KTk00.Name = "Lin_KTk00"
        Me.Lin_KTk00.X1 = 1
        Me.Lin_KTk00.X2 = 270
        Me.Lin_KTk00.Y1 = 20
        Me.Lin_KTk00.Y2 = 0
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Lbl_KTk10)
        Me.Panel82.Controls.Add(Me.Lbl_KTk11)
        Me.Panel82.Controls.Add(Me.Lbl_KTk09)
        Me.Panel82.Controls.Add(Me.ShapeContainer3)
        Me.Panel82.Location = New System.Drawing.Point(273, 154)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(274, 23)
        Me.Panel82.TabIndex = 18
        '
        'Lbl_KTk10
        '
        Me.Lbl_KTk10.AutoSize = True
        Me.Lbl_KTk10.Location = New System.Drawing.Point(127, 4)
        Me.Lbl_KTk10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk10.Name = "Lbl_KTk10"
        Me.Lbl_KTk10.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_KTk10.TabIndex = 11
        Me.Lbl_KTk10.Text = "≦"
        '
        'Lbl_KTk11
        '
        Me.Lbl_KTk11.AutoSize = True
        Me.Lbl_KTk11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk11.Location = New System.Drawing.Point(163, 4)
        Me.Lbl_KTk11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk11.Name = "Lbl_KTk11"
        Me.Lbl_KTk11.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_KTk11.TabIndex = 10
        Me.Lbl_KTk11.Text = "τh = **.***"
        '
        'Lbl_KTk09
        '
        Me.Lbl_KTk09.AutoSize = True
        Me.Lbl_KTk09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk09.Location = New System.Drawing.Point(15, 4)
        Me.Lbl_KTk09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk09.Name = "Lbl_KTk09"

    End Sub

End Class
