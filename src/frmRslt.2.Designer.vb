Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Btn_gm004.Text = "<<"
        Me.Btn_gm004.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel2)
        Me.Panel11.Controls.Add(Me.Panel31)
        Me.Panel11.Controls.Add(Me.Panel32)
        Me.Panel11.Controls.Add(Me.Pnl_gm000)
        Me.Panel11.Controls.Add(Me.Panel10)
        Me.Panel11.Controls.Add(Me.Panel9)
        Me.Panel11.Controls.Add(Me.Panel3)
        Me.Panel11.Controls.Add(Me.Panel8)
        Me.Panel11.Controls.Add(Me.Panel4)
        Me.Panel11.Controls.Add(Me.Panel7)
        Me.Panel11.Controls.Add(Me.Panel5)
        Me.Panel11.Controls.Add(Me.Panel6)
        Me.Panel11.Location = New System.Drawing.Point(107, 8)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(553, 185)
        Me.Panel11.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(4, 54)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(146, 26)
        Me.Panel2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "応力度"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label25)
        Me.Panel31.Location = New System.Drawing.Point(4, 129)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(146, 51)
        Me.Panel31.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(32, 19)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 15)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "溶接の検討"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Tni_kayst)
        Me.Panel32.Controls.Add(Me.Tni_joyst)
        Me.Panel32.Controls.Add(Me.Label63)
        Me.Panel32.Controls.Add(Me.Label61)
        Me.Panel32.Controls.Add(Me.Lbl_Ysc12)
        Me.Panel32.Controls.Add(Me.Lbl_Ysc11)
        Me.Panel32.Controls.Add(Me.Lbl_Ysc10)
        Me.Panel32.Controls.Add(Me.Lbl_Ysc02)
        Me.Panel32.Controls.Add(Me.Lbl_Ysc01)
        Me.Panel32.Controls.Add(Me.Lbl_Ysc00)
        Me.Panel32.Location = New System.Drawing.Point(149, 129)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(400, 51)
        Me.Panel32.TabIndex = 16
        '
        'Tni_kayst
        '
        Me.Tni_kayst.AutoSize = True
        Me.Tni_kayst.Location = New System.Drawing.Point(341, 31)
        Me.Tni_kayst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Tni_kayst.Name = "Tni_kayst"
        Me.Tni_kayst.Size = New System.Drawing.Size(39, 15)
        Me.Tni_kayst.TabIndex = 14
        Me.Tni_kayst.Text = "(mm)"
        '
        'Tni_joyst
        '
        Me.Tni_joyst.AutoSize = True
        Me.Tni_joyst.Location = New System.Drawing.Point(341, 5)
        Me.Tni_joyst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Tni_joyst.Name = "Tni_joyst"
        Me.Tni_joyst.Size = New System.Drawing.Size(39, 15)
        Me.Tni_joyst.TabIndex = 13
        Me.Tni_joyst.Text = "(mm)"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(21, 30)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(37, 15)
        Me.Label63.TabIndex = 12
        Me.Label63.Text = "下部"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(21, 4)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(37, 15)
        Me.Label61.TabIndex = 11
        Me.Label61.Text = "上部"
        '
        'Lbl_Ysc12
        '
        Me.Lbl_Ysc12.AutoSize = True
        Me.Lbl_Ysc12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Ysc12.Location = New System.Drawing.Point(261, 30)
        Me.Lbl_Ysc12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ysc12.Name = "Lbl_Ysc12"
        Me.Lbl_Ysc12.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ysc12.TabIndex = 10
        Me.Lbl_Ysc12.Text = "*.***"
        '
        'Lbl_Ysc11
        '
        Me.Lbl_Ysc11.AutoSize = True
        Me.Lbl_Ysc11.Location = New System.Drawing.Point(202, 31)
        Me.Lbl_Ysc11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ysc11.Name = "Lbl_Ysc11"
        Me.Lbl_Ysc11.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Ysc11.TabIndex = 9
        Me.Lbl_Ysc11.Text = "≦"
        '
        'Lbl_Ysc10
        '
        Me.Lbl_Ysc10.AutoSize = True
        Me.Lbl_Ysc10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Ysc10.Location = New System.Drawing.Point(104, 30)
        Me.Lbl_Ysc10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ysc10.Name = "Lbl_Ysc10"
        Me.Lbl_Ysc10.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ysc10.TabIndex = 8
        Me.Lbl_Ysc10.Text = "*.***"
        '
        'Lbl_Ysc02
        '
        Me.Lbl_Ysc02.AutoSize = True
        Me.Lbl_Ysc02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Ysc02.Location = New System.Drawing.Point(261, 4)
        Me.Lbl_Ysc02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ysc02.Name = "Lbl_Ysc02"
        Me.Lbl_Ysc02.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ysc02.TabIndex = 7
        Me.Lbl_Ysc02.Text = "*.***"
        '
        'Lbl_Ysc01
        '
        Me.Lbl_Ysc01.AutoSize = True
        Me.Lbl_Ysc01.Location = New System.Drawing.Point(202, 5)
        Me.Lbl_Ysc01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ysc01.Name = "Lbl_Ysc01"
        Me.Lbl_Ysc01.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Ysc01.TabIndex = 6
        Me.Lbl_Ysc01.Text = "≦"
        '
        'Lbl_Ysc00
        '
        Me.Lbl_Ysc00.AutoSize = True
        Me.Lbl_Ysc00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Ysc00.Location = New System.Drawing.Point(104, 4)
        Me.Lbl_Ysc00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ysc00.Name = "Lbl_Ysc00"
        Me.Lbl_Ysc00.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ysc00.TabIndex = 5
        Me.Lbl_Ysc00.Text = "*.***"
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm003)
        Me.Pnl_gm000.Controls.Add(Me.Cmb_Lst00)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm002)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm001)
        Me.Pnl_gm000.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(144, 50)
        Me.Pnl_gm000.TabIndex = 0
        '
        'Btn_gm003
        '
        Me.Btn_gm003.Location = New System.Drawing.Point(108, 24)
        Me.Btn_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm003.Name = "Btn_gm003"
        Me.Btn_gm003.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm003.TabIndex = 4
        Me.Btn_gm003.Text = ">>"
        Me.Btn_gm003.UseVisualStyleBackColor = True
        '
        'Cmb_Lst00
        '
        Me.Cmb_Lst00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst00.FormattingEnabled = True
        Me.Cmb_Lst00.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst00.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst00.Name = "Cmb_Lst00"
        Me.Cmb_Lst00.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_Lst00.TabIndex = 1
        '
        'Btn_gm000
        '
        Me.Btn_gm000.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm000.Name = "Btn_gm000"
        Me.Btn_gm000.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm000.TabIndex = 1
        Me.Btn_gm000.Text = "<<"
        Me.Btn_gm000.UseVisualStyleBackColor = True
        '
        'Btn_gm002
        '
        Me.Btn_gm002.Location = New System.Drawing.Point(72, 24)
        Me.Btn_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm002.Name = "Btn_gm002"
        Me.Btn_gm002.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm002.TabIndex = 3
        Me.Btn_gm002.Text = ">"
        Me.Btn_gm002.UseVisualStyleBackColor = True
        '
        'Btn_gm001
        '
        Me.Btn_gm001.Location = New System.Drawing.Point(36, 24)
        Me.Btn_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm001.Name = "Btn_gm001"
        Me.Btn_gm001.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm001.TabIndex = 2
        Me.Btn_gm001.Text = "<"
        Me.Btn_gm001.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Tni_siji)
        Me.Panel10.Controls.Add(Me.Lbl_Sji2)
        Me.Panel10.Controls.Add(Me.Lbl_Sji1)
        Me.Panel10.Controls.Add(Me.Lbl_Sji0)
        Me.Panel10.Location = New System.Drawing.Point(229, 104)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(320, 26)
        Me.Panel10.TabIndex = 9
        '
        'Tni_siji
        '
        Me.Tni_siji.AutoSize = True
        Me.Tni_siji.Location = New System.Drawing.Point(263, 5)
        Me.Tni_siji.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Tni_siji.Name = "Tni_siji"
        Me.Tni_siji.Size = New System.Drawing.Size(34, 15)
        Me.Tni_siji.TabIndex = 6
        Me.Tni_siji.Text = "(kN)"
        '
        'Lbl_Sji2
        '
        Me.Lbl_Sji2.AutoSize = True
        Me.Lbl_Sji2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Sji2.Location = New System.Drawing.Point(149, 5)
        Me.Lbl_Sji2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Sji2.Name = "Lbl_Sji2"
        Me.Lbl_Sji2.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_Sji2.TabIndex = 5
        Me.Lbl_Sji2.Text = "R = ****.***"
        '
        'Lbl_Sji1
        '
        Me.Lbl_Sji1.AutoSize = True
        Me.Lbl_Sji1.Location = New System.Drawing.Point(123, 5)
        Me.Lbl_Sji1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Sji1.Name = "Lbl_Sji1"
        Me.Lbl_Sji1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Sji1.TabIndex = 4
        Me.Lbl_Sji1.Text = "≦"
        '
        'Lbl_Sji0
        '
        Me.Lbl_Sji0.AutoSize = True
        Me.Lbl_Sji0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Sji0.Location = New System.Drawing.Point(8, 5)
        Me.Lbl_Sji0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Sji0.Name = "Lbl_Sji0"
        Me.Lbl_Sji0.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_Sji0.TabIndex = 2
        Me.Lbl_Sji0.Text = "Ra = ****.***"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Pnl_Joken000)
        Me.Panel9.Controls.Add(Me.Lbl_Ork2)
        Me.Panel9.Controls.Add(Me.Lbl_Ork1)
        Me.Panel9.Controls.Add(Me.Lbl_Ork0)
        Me.Panel9.Location = New System.Drawing.Point(229, 54)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(320, 26)
        Me.Panel9.TabIndex = 8
        '
        'Pnl_Joken000
        '
        Me.Pnl_Joken000.Controls.Add(Me.Label69)
        Me.Pnl_Joken000.Controls.Add(Me.Label58)
        Me.Pnl_Joken000.Location = New System.Drawing.Point(243, 1)
        Me.Pnl_Joken000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Joken000.Name = "Pnl_Joken000"
        Me.Pnl_Joken000.Size = New System.Drawing.Size(70, 22)
        Me.Pnl_Joken000.TabIndex = 8
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(45, 1)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(11, 10)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "2"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 5)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(62, 15)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "(N/mm )"
        '
        'Lbl_Ork2
        '
        Me.Lbl_Ork2.AutoSize = True
        Me.Lbl_Ork2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Ork2.Location = New System.Drawing.Point(180, 5)
        Me.Lbl_Ork2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ork2.Name = "Lbl_Ork2"
        Me.Lbl_Ork2.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ork2.TabIndex = 4
        Me.Lbl_Ork2.Text = "*.***"
        '
        'Lbl_Ork1
        '
        Me.Lbl_Ork1.AutoSize = True
        Me.Lbl_Ork1.Location = New System.Drawing.Point(123, 5)
        Me.Lbl_Ork1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ork1.Name = "Lbl_Ork1"
        Me.Lbl_Ork1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Ork1.TabIndex = 3
        Me.Lbl_Ork1.Text = "≦"
        '
        'Lbl_Ork0
        '
        Me.Lbl_Ork0.AutoSize = True
        Me.Lbl_Ork0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Ork0.Location = New System.Drawing.Point(48, 5)
        Me.Lbl_Ork0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Ork0.Name = "Lbl_Ork0"
        Me.Lbl_Ork0.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ork0.TabIndex = 2
        Me.Lbl_Ork0.Text = "*.***"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(4, 79)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(146, 26)
        Me.Panel3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 5)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "変位量"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Lbl_Joken01)
        Me.Panel8.Location = New System.Drawing.Point(149, 104)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(81, 26)
        Me.Panel8.TabIndex = 7
        '
        'Lbl_Joken01
        '
        Me.Lbl_Joken01.AutoSize = True
        Me.Lbl_Joken01.Location = New System.Drawing.Point(8, 5)
        Me.Lbl_Joken01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Joken01.Name = "Lbl_Joken01"
        Me.Lbl_Joken01.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Joken01.TabIndex = 2
        Me.Lbl_Joken01.Text = "押し込み"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(4, 104)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(146, 26)
        Me.Panel4.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "支持力"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Tni_heni)
        Me.Panel7.Controls.Add(Me.Lbl_Hni2)
        Me.Panel7.Controls.Add(Me.Lbl_Hni1)
        Me.Panel7.Controls.Add(Me.Lbl_Hni0)
        Me.Panel7.Location = New System.Drawing.Point(149, 79)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(400, 26)
        Me.Panel7.TabIndex = 6
        '
        'Tni_heni
        '
        Me.Tni_heni.AutoSize = True
        Me.Tni_heni.Location = New System.Drawing.Point(343, 5)
        Me.Tni_heni.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Tni_heni.Name = "Tni_heni"
        Me.Tni_heni.Size = New System.Drawing.Size(36, 15)
        Me.Tni_heni.TabIndex = 2
        Me.Tni_heni.Text = "(cm)"
        '
        'Lbl_Hni2
        '
        Me.Lbl_Hni2.AutoSize = True
        Me.Lbl_Hni2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Hni2.Location = New System.Drawing.Point(260, 5)
        Me.Lbl_Hni2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hni2.Name = "Lbl_Hni2"
        Me.Lbl_Hni2.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Hni2.TabIndex = 4
        Me.Lbl_Hni2.Text = "*.***"
        '
        'Lbl_Hni1
        '
        Me.Lbl_Hni1.AutoSize = True
        Me.Lbl_Hni1.Location = New System.Drawing.Point(203, 5)
        Me.Lbl_Hni1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hni1.Name = "Lbl_Hni1"
        Me.Lbl_Hni1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Hni1.TabIndex = 3
        Me.Lbl_Hni1.Text = "≦"
        '
        'Lbl_Hni0
        '
        Me.Lbl_Hni0.AutoSize = True
        Me.Lbl_Hni0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Hni0.Location = New System.Drawing.Point(128, 4)
        Me.Lbl_Hni0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hni0.Name = "Lbl_Hni0"
        Me.Lbl_Hni0.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Hni0.TabIndex = 2
        Me.Lbl_Hni0.Text = "*.***"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Lbl_KJ000)
        Me.Panel5.Location = New System.Drawing.Point(149, 4)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(400, 51)
        Me.Panel5.TabIndex = 4
        '
        'Lbl_KJ000
        '
        Me.Lbl_KJ000.AutoSize = True
        Me.Lbl_KJ000.Location = New System.Drawing.Point(55, 16)
        Me.Lbl_KJ000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ000.Name = "Lbl_KJ000"
        Me.Lbl_KJ000.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_KJ000.TabIndex = 2
        Me.Lbl_KJ000.Text = "検討条件"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Lbl_Joken00)
        Me.Panel6.Location = New System.Drawing.Point(149, 54)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(81, 26)
        Me.Panel6.TabIndex = 5
        '
        'Lbl_Joken00
        '
        Me.Lbl_Joken00.AutoSize = True
        Me.Lbl_Joken00.Location = New System.Drawing.Point(21, 5)
        Me.Lbl_Joken00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Joken00.Name = "Lbl_Joken00"
        Me.Lbl_Joken00.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_Joken00.TabIndex = 2
        Me.Lbl_Joken00.Text = "圧縮"
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.Pnl_Fsm3)
        Me.Tab_P003.Controls.Add(Me.Pnl_Fsm2)
        Me.Tab_P003.Controls.Add(Me.Panel38)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Size = New System.Drawing.Size(800, 287)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "負の周面摩擦"
        Me.Tab_P003.UseVisualStyleBackColor = True
        '
        'Pnl_Fsm3
        '
        Me.Pnl_Fsm3.Controls.Add(Me.Label26)
        Me.Pnl_Fsm3.Controls.Add(Me.Lbl_fsm13)
        Me.Pnl_Fsm3.Controls.Add(Me.Lbl_fsm12)
        Me.Pnl_Fsm3.Controls.Add(Me.Label32)
        Me.Pnl_Fsm3.Location = New System.Drawing.Point(132, 98)
        Me.Pnl_Fsm3.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Fsm3.Name = "Pnl_Fsm3"
        Me.Pnl_Fsm3.Size = New System.Drawing.Size(481, 28)
        Me.Pnl_Fsm3.TabIndex = 15
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(287, 6)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 15)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "1.0"
        '
        'Lbl_fsm13
        '
        Me.Lbl_fsm13.AutoSize = True
        Me.Lbl_fsm13.Location = New System.Drawing.Point(251, 6)
        Me.Lbl_fsm13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm13.Name = "Lbl_fsm13"
        Me.Lbl_fsm13.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_fsm13.TabIndex = 6
        Me.Lbl_fsm13.Text = "≦"
        '
        'Lbl_fsm12
        '
        Me.Lbl_fsm12.AutoSize = True
        Me.Lbl_fsm12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm12.Location = New System.Drawing.Point(172, 6)
        Me.Lbl_fsm12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm12.Name = "Lbl_fsm12"
        Me.Lbl_fsm12.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_fsm12.TabIndex = 11
        Me.Lbl_fsm12.Text = "*.***"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(83, 6)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 15)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "応力"
        '
        'Pnl_Fsm2
        '
        Me.Pnl_Fsm2.Controls.Add(Me.Label29)
        Me.Pnl_Fsm2.Controls.Add(Me.Label38)
        Me.Pnl_Fsm2.Controls.Add(Me.Lbl_fsm11)
        Me.Pnl_Fsm2.Controls.Add(Me.Lbl_fsm10)
        Me.Pnl_Fsm2.Location = New System.Drawing.Point(132, 69)
        Me.Pnl_Fsm2.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Fsm2.Name = "Pnl_Fsm2"
        Me.Pnl_Fsm2.Size = New System.Drawing.Size(481, 28)
        Me.Pnl_Fsm2.TabIndex = 16
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(288, 6)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 15)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "1.0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(68, 6)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 15)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "支持力"
        '
        'Lbl_fsm11
        '
        Me.Lbl_fsm11.AutoSize = True
        Me.Lbl_fsm11.Location = New System.Drawing.Point(251, 6)
        Me.Lbl_fsm11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm11.Name = "Lbl_fsm11"
        Me.Lbl_fsm11.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_fsm11.TabIndex = 6
        Me.Lbl_fsm11.Text = "≦"
        '
        'Lbl_fsm10
        '
        Me.Lbl_fsm10.AutoSize = True
        Me.Lbl_fsm10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm10.Location = New System.Drawing.Point(172, 6)
        Me.Lbl_fsm10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm10.Name = "Lbl_fsm10"
        Me.Lbl_fsm10.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_fsm10.TabIndex = 11
        Me.Lbl_fsm10.Text = "*.***"
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Pnl_gm300)
        Me.Panel38.Controls.Add(Me.Panel41)
        Me.Panel38.Controls.Add(Me.Panel47)
        Me.Panel38.Location = New System.Drawing.Point(107, 8)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(553, 134)
        Me.Panel38.TabIndex = 13
        '
        'Pnl_gm300
        '
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm303)
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm302)
        Me.Pnl_gm300.Controls.Add(Me.Cmb_Lst03)
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm300)
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm301)
        Me.Pnl_gm300.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm300.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm300.Name = "Pnl_gm300"
        Me.Pnl_gm300.Size = New System.Drawing.Size(144, 50)
        Me.Pnl_gm300.TabIndex = 0
        '
        'Btn_gm303
        '
        Me.Btn_gm303.Location = New System.Drawing.Point(108, 24)
        Me.Btn_gm303.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm303.Name = "Btn_gm303"
        Me.Btn_gm303.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm303.TabIndex = 4
        Me.Btn_gm303.Text = ">>"
        Me.Btn_gm303.UseVisualStyleBackColor = True
        '
        'Btn_gm302
        '
        Me.Btn_gm302.Location = New System.Drawing.Point(72, 24)
        Me.Btn_gm302.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm302.Name = "Btn_gm302"
        Me.Btn_gm302.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm302.TabIndex = 3
        Me.Btn_gm302.Text = ">"
        Me.Btn_gm302.UseVisualStyleBackColor = True
        '
        'Cmb_Lst03
        '
        Me.Cmb_Lst03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst03.FormattingEnabled = True
        Me.Cmb_Lst03.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst03.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst03.Name = "Cmb_Lst03"
        Me.Cmb_Lst03.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_Lst03.TabIndex = 1
        '
        'Btn_gm300
        '
        Me.Btn_gm300.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm300.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm300.Name = "Btn_gm300"
        Me.Btn_gm300.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm300.TabIndex = 1
        Me.Btn_gm300.Text = "<<"
        Me.Btn_gm300.UseVisualStyleBackColor = True
        '
        'Btn_gm301
        '
        Me.Btn_gm301.Location = New System.Drawing.Point(36, 24)
        Me.Btn_gm301.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm301.Name = "Btn_gm301"
        Me.Btn_gm301.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm301.TabIndex = 2
        Me.Btn_gm301.Text = "<"
        Me.Btn_gm301.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Pnl_Fsm1)
        Me.Panel41.Controls.Add(Me.Pnl_Fsm0)
        Me.Panel41.Controls.Add(Me.ShapeContainer35)
        Me.Panel41.Location = New System.Drawing.Point(4, 54)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(545, 76)
        Me.Panel41.TabIndex = 1
        '
        'Pnl_Fsm1
        '
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm7)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm9)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm4)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm3)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm5)
        Me.Pnl_Fsm1.Location = New System.Drawing.Point(20, 35)
        Me.Pnl_Fsm1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Fsm1.Name = "Pnl_Fsm1"
        Me.Pnl_Fsm1.Size = New System.Drawing.Size(481, 28)
        Me.Pnl_Fsm1.TabIndex = 14
        '
        'Lbl_fsm7
        '
        Me.Lbl_fsm7.AutoSize = True
        Me.Lbl_fsm7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm7.Location = New System.Drawing.Point(172, 6)
        Me.Lbl_fsm7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm7.Name = "Lbl_fsm7"
        Me.Lbl_fsm7.Size = New System.Drawing.Size(127, 15)
        Me.Lbl_fsm7.TabIndex = 15
        Me.Lbl_fsm7.Text = "σf・Ae-Rnf,max"
        '
        'Lbl_fsm9
        '
        Me.Lbl_fsm9.AutoSize = True
        Me.Lbl_fsm9.Location = New System.Drawing.Point(441, 6)
        Me.Lbl_fsm9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm9.Name = "Lbl_fsm9"
        Me.Lbl_fsm9.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_fsm9.TabIndex = 14
        Me.Lbl_fsm9.Text = "(kN)"
        '
        'Lbl_fsm4
        '
        Me.Lbl_fsm4.AutoSize = True
        Me.Lbl_fsm4.Location = New System.Drawing.Point(144, 6)
        Me.Lbl_fsm4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm4.Name = "Lbl_fsm4"
        Me.Lbl_fsm4.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_fsm4.TabIndex = 9
        Me.Lbl_fsm4.Text = "≦"
        '
        'Lbl_fsm3
        '
        Me.Lbl_fsm3.AutoSize = True
        Me.Lbl_fsm3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm3.Location = New System.Drawing.Point(31, 6)
        Me.Lbl_fsm3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm3.Name = "Lbl_fsm3"
        Me.Lbl_fsm3.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_fsm3.TabIndex = 12
        Me.Lbl_fsm3.Text = "Ra = ****.***"
        '
        'Lbl_fsm5
        '
        Me.Lbl_fsm5.AutoSize = True
        Me.Lbl_fsm5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm5.Location = New System.Drawing.Point(325, 6)
        Me.Lbl_fsm5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm5.Name = "Lbl_fsm5"
        Me.Lbl_fsm5.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_fsm5.TabIndex = 10
        Me.Lbl_fsm5.Text = "*.***"
        '
        'Pnl_Fsm0
        '
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm6)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm2)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm8)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm1)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm0)
        Me.Pnl_Fsm0.Location = New System.Drawing.Point(20, 6)
        Me.Pnl_Fsm0.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Fsm0.Name = "Pnl_Fsm0"
        Me.Pnl_Fsm0.Size = New System.Drawing.Size(481, 28)
        Me.Pnl_Fsm0.TabIndex = 14
        '
        'Lbl_fsm6
        '
        Me.Lbl_fsm6.AutoSize = True
        Me.Lbl_fsm6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm6.Location = New System.Drawing.Point(175, 6)
        Me.Lbl_fsm6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm6.Name = "Lbl_fsm6"
        Me.Lbl_fsm6.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_fsm6.TabIndex = 14
        Me.Lbl_fsm6.Text = "0.8Rpk-Rnfmax"
        '
        'Lbl_fsm2
        '
        Me.Lbl_fsm2.AutoSize = True
        Me.Lbl_fsm2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm2.Location = New System.Drawing.Point(325, 6)
        Me.Lbl_fsm2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm2.Name = "Lbl_fsm2"
        Me.Lbl_fsm2.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_fsm2.TabIndex = 7
        Me.Lbl_fsm2.Text = "*.***"
        '
        'Lbl_fsm8
        '
        Me.Lbl_fsm8.AutoSize = True
        Me.Lbl_fsm8.Location = New System.Drawing.Point(441, 6)
        Me.Lbl_fsm8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm8.Name = "Lbl_fsm8"
        Me.Lbl_fsm8.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_fsm8.TabIndex = 13
        Me.Lbl_fsm8.Text = "(kN)"
        '
        'Lbl_fsm1
        '
        Me.Lbl_fsm1.AutoSize = True
        Me.Lbl_fsm1.Location = New System.Drawing.Point(144, 6)
        Me.Lbl_fsm1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm1.Name = "Lbl_fsm1"
        Me.Lbl_fsm1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_fsm1.TabIndex = 6
        Me.Lbl_fsm1.Text = "≦"
        '
        'Lbl_fsm0
        '
        Me.Lbl_fsm0.AutoSize = True
        Me.Lbl_fsm0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_fsm0.Location = New System.Drawing.Point(31, 6)
        Me.Lbl_fsm0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_fsm0.Name = "Lbl_fsm0"
        Me.Lbl_fsm0.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_fsm0.TabIndex = 11
        Me.Lbl_fsm0.Text = "Ra = ****.***"
        '
        'ShapeContainer35
        '
        Me.ShapeContainer35.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer35.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer35.Name = "ShapeContainer35"
        Me.ShapeContainer35.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Fsmn00})
        Me.ShapeContainer35.Size = New System.Drawing.Size(543, 74)
        Me.ShapeContainer35.TabIndex = 15
        Me.ShapeContainer35.TabStop = False
        '
        'Lin_Fsmn00
        '
        Me.Lin_Fsmn00.Name = "Lin_Fsmn00"
        Me.Lin_Fsmn00.X1 = -1
        Me.Lin_Fsmn00.X2 = 545
        Me.Lin_Fsmn00.Y1 = 72
        Me.Lin_Fsmn00.Y2 = -1
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Lbl_KJ300)
        Me.Panel47.Location = New System.Drawing.Point(149, 4)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(400, 51)
        Me.Panel47.TabIndex = 4
        '
        'Lbl_KJ300
        '
        Me.Lbl_KJ300.AutoSize = True
        Me.Lbl_KJ300.Location = New System.Drawing.Point(55, 16)
        Me.Lbl_KJ300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ300.Name = "Lbl_KJ300"
        Me.Lbl_KJ300.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_KJ300.TabIndex = 2
        Me.Lbl_KJ300.Text = "検討条件"
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Panel26)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(800, 287)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "根入れ長"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Pnl_gm200)
        Me.Panel26.Controls.Add(Me.Panel29)
        Me.Panel26.Controls.Add(Me.Panel35)
        Me.Panel26.Location = New System.Drawing.Point(107, 8)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(553, 134)
        Me.Panel26.TabIndex = 13
        '
        'Pnl_gm200
        '
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm203)
        Me.Pnl_gm200.Controls.Add(Me.Cmb_Lst02)
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm202)
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm201)
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm200)
        Me.Pnl_gm200.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm200.Name = "Pnl_gm200"
        Me.Pnl_gm200.Size = New System.Drawing.Size(144, 50)
        Me.Pnl_gm200.TabIndex = 0
        '
        'Btn_gm203
        '
        Me.Btn_gm203.Location = New System.Drawing.Point(108, 24)
        Me.Btn_gm203.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm203.Name = "Btn_gm203"
        Me.Btn_gm203.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm203.TabIndex = 4
        Me.Btn_gm203.Text = ">>"
        Me.Btn_gm203.UseVisualStyleBackColor = True
        '
        'Cmb_Lst02
        '
        Me.Cmb_Lst02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst02.FormattingEnabled = True
        Me.Cmb_Lst02.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst02.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst02.Name = "Cmb_Lst02"
        Me.Cmb_Lst02.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_Lst02.TabIndex = 1
        '
        'Btn_gm202
        '
        Me.Btn_gm202.Location = New System.Drawing.Point(72, 24)
        Me.Btn_gm202.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm202.Name = "Btn_gm202"
        Me.Btn_gm202.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm202.TabIndex = 3
        Me.Btn_gm202.Text = ">"
        Me.Btn_gm202.UseVisualStyleBackColor = True
        '
        'Btn_gm201
        '
        Me.Btn_gm201.Location = New System.Drawing.Point(36, 24)
        Me.Btn_gm201.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm201.Name = "Btn_gm201"
        Me.Btn_gm201.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm201.TabIndex = 2
        Me.Btn_gm201.Text = "<"
        Me.Btn_gm201.UseVisualStyleBackColor = True
        '
        'Btn_gm200
        '
        Me.Btn_gm200.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm200.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm200.Name = "Btn_gm200"
        Me.Btn_gm200.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm200.TabIndex = 1
        Me.Btn_gm200.Text = "<<"
        Me.Btn_gm200.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Pnl_Nre1)
        Me.Panel29.Controls.Add(Me.Pnl_Nre0)
        Me.Panel29.Location = New System.Drawing.Point(4, 54)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(545, 76)
        Me.Panel29.TabIndex = 1
        '
        'Pnl_Nre1
        '
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre10)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre11)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre13)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre12)
        Me.Pnl_Nre1.Controls.Add(Me.Label49)
        Me.Pnl_Nre1.Controls.Add(Me.Label5)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre04)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre03)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre05)
        Me.Pnl_Nre1.Location = New System.Drawing.Point(7, 35)
        Me.Pnl_Nre1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Nre1.Name = "Pnl_Nre1"
        Me.Pnl_Nre1.Size = New System.Drawing.Size(528, 28)
        Me.Pnl_Nre1.TabIndex = 16
        '
        'Lbl_Nre10
        '
        Me.Lbl_Nre10.AutoSize = True
        Me.Lbl_Nre10.Location = New System.Drawing.Point(291, 6)
        Me.Lbl_Nre10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre10.Name = "Lbl_Nre10"
        Me.Lbl_Nre10.Size = New System.Drawing.Size(66, 15)
        Me.Lbl_Nre10.TabIndex = 22
        Me.Lbl_Nre10.Text = "/ ΣβL="
        '
        'Lbl_Nre11
        '
        Me.Lbl_Nre11.AutoSize = True
        Me.Lbl_Nre11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre11.Location = New System.Drawing.Point(367, 6)
        Me.Lbl_Nre11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre11.Name = "Lbl_Nre11"
        Me.Lbl_Nre11.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Nre11.TabIndex = 21
        Me.Lbl_Nre11.Text = "*.**/β"
        '
        'Lbl_Nre13
        '
        Me.Lbl_Nre13.AutoSize = True
        Me.Lbl_Nre13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre13.Location = New System.Drawing.Point(463, 6)
        Me.Lbl_Nre13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre13.Name = "Lbl_Nre13"
        Me.Lbl_Nre13.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Nre13.TabIndex = 20
        Me.Lbl_Nre13.Text = "*.**/β"
        '
        'Lbl_Nre12
        '
        Me.Lbl_Nre12.AutoSize = True
        Me.Lbl_Nre12.Location = New System.Drawing.Point(432, 6)
        Me.Lbl_Nre12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre12.Name = "Lbl_Nre12"
        Me.Lbl_Nre12.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Nre12.TabIndex = 19
        Me.Lbl_Nre12.Text = "≦"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(4, 6)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(67, 15)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "継手根入"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(257, 6)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "(m)"
        '
        'Lbl_Nre04
        '
        Me.Lbl_Nre04.AutoSize = True
        Me.Lbl_Nre04.Location = New System.Drawing.Point(172, 6)
        Me.Lbl_Nre04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre04.Name = "Lbl_Nre04"
        Me.Lbl_Nre04.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Nre04.TabIndex = 9
        Me.Lbl_Nre04.Text = "≦"
        '
        'Lbl_Nre03
        '
        Me.Lbl_Nre03.AutoSize = True
        Me.Lbl_Nre03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre03.Location = New System.Drawing.Point(83, 6)
        Me.Lbl_Nre03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre03.Name = "Lbl_Nre03"
        Me.Lbl_Nre03.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_Nre03.TabIndex = 12
        Me.Lbl_Nre03.Text = "L = ***.***"
        '
        'Lbl_Nre05
        '
        Me.Lbl_Nre05.AutoSize = True
        Me.Lbl_Nre05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre05.Location = New System.Drawing.Point(197, 6)
        Me.Lbl_Nre05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre05.Name = "Lbl_Nre05"
        Me.Lbl_Nre05.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Nre05.TabIndex = 10
        Me.Lbl_Nre05.Text = "***.***"
        '
        'Pnl_Nre0
        '
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre06)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre09)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre08)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre07)
        Me.Pnl_Nre0.Controls.Add(Me.Label39)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre02)
        Me.Pnl_Nre0.Controls.Add(Me.Label21)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre01)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre00)
        Me.Pnl_Nre0.Location = New System.Drawing.Point(7, 6)
        Me.Pnl_Nre0.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Nre0.Name = "Pnl_Nre0"
        Me.Pnl_Nre0.Size = New System.Drawing.Size(528, 28)
        Me.Pnl_Nre0.TabIndex = 15
        '
        'Lbl_Nre06
        '
        Me.Lbl_Nre06.AutoSize = True
        Me.Lbl_Nre06.Location = New System.Drawing.Point(291, 6)
        Me.Lbl_Nre06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre06.Name = "Lbl_Nre06"
        Me.Lbl_Nre06.Size = New System.Drawing.Size(66, 15)
        Me.Lbl_Nre06.TabIndex = 19
        Me.Lbl_Nre06.Text = "/ ΣβL="
        '
        'Lbl_Nre09
        '
        Me.Lbl_Nre09.AutoSize = True
        Me.Lbl_Nre09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre09.Location = New System.Drawing.Point(463, 6)
        Me.Lbl_Nre09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre09.Name = "Lbl_Nre09"
        Me.Lbl_Nre09.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Nre09.TabIndex = 17
        Me.Lbl_Nre09.Text = "*.**/β"
        '
        'Lbl_Nre08
        '
        Me.Lbl_Nre08.AutoSize = True
        Me.Lbl_Nre08.Location = New System.Drawing.Point(432, 6)
        Me.Lbl_Nre08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre08.Name = "Lbl_Nre08"
        Me.Lbl_Nre08.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Nre08.TabIndex = 16
        Me.Lbl_Nre08.Text = "≦"
        '
        'Lbl_Nre07
        '
        Me.Lbl_Nre07.AutoSize = True
        Me.Lbl_Nre07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre07.Location = New System.Drawing.Point(367, 6)
        Me.Lbl_Nre07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre07.Name = "Lbl_Nre07"
        Me.Lbl_Nre07.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Nre07.TabIndex = 18
        Me.Lbl_Nre07.Text = "*.**/β"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 6)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 15)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "根入れ長"
        '
        'Lbl_Nre02
        '
        Me.Lbl_Nre02.AutoSize = True
        Me.Lbl_Nre02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre02.Location = New System.Drawing.Point(197, 6)
        Me.Lbl_Nre02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre02.Name = "Lbl_Nre02"
        Me.Lbl_Nre02.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Nre02.TabIndex = 7
        Me.Lbl_Nre02.Text = "***.***"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(257, 6)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "(m)"
        '
        'Lbl_Nre01
        '
        Me.Lbl_Nre01.AutoSize = True
        Me.Lbl_Nre01.Location = New System.Drawing.Point(172, 6)
        Me.Lbl_Nre01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre01.Name = "Lbl_Nre01"
        Me.Lbl_Nre01.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Nre01.TabIndex = 6
        Me.Lbl_Nre01.Text = "≦"
        '
        'Lbl_Nre00
        '
        Me.Lbl_Nre00.AutoSize = True
        Me.Lbl_Nre00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Nre00.Location = New System.Drawing.Point(83, 6)
        Me.Lbl_Nre00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Nre00.Name = "Lbl_Nre00"
        Me.Lbl_Nre00.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_Nre00.TabIndex = 11
        Me.Lbl_Nre00.Text = "L = ***.***"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Location = New System.Drawing.Point(149, 4)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(400, 51)
        Me.Panel35.TabIndex = 4
        '
        'Tab_P004
        '
        Me.Tab_P004.Controls.Add(Me.Panel49)
        Me.Tab_P004.Controls.Add(Me.Panel50)
        Me.Tab_P004.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P004.Name = "Tab_P004"
        Me.Tab_P004.Size = New System.Drawing.Size(800, 287)
        Me.Tab_P004.TabIndex = 4
        Me.Tab_P004.Text = "コンクリート被覆"
        Me.Tab_P004.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Txt_Lst02)
        Me.Panel49.Controls.Add(Me.Label41)
        Me.Panel49.Controls.Add(Me.Btn_gm407)
        Me.Panel49.Controls.Add(Me.Btn_gm406)
        Me.Panel49.Controls.Add(Me.Btn_gm405)
        Me.Panel49.Controls.Add(Me.Btn_gm404)
        Me.Panel49.Location = New System.Drawing.Point(107, 251)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(276, 32)
        Me.Panel49.TabIndex = 14
        '
        'Txt_Lst02
        '
        Me.Txt_Lst02.Location = New System.Drawing.Point(45, 5)
        Me.Txt_Lst02.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Lst02.Name = "Txt_Lst02"
        Me.Txt_Lst02.Size = New System.Drawing.Size(57, 22)
        Me.Txt_Lst02.TabIndex = 6
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(4, 9)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 15)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Page"
        '
        'Btn_gm407
        '
        Me.Btn_gm407.Location = New System.Drawing.Point(235, 2)
        Me.Btn_gm407.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm407.Name = "Btn_gm407"
        Me.Btn_gm407.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm407.TabIndex = 4
        Me.Btn_gm407.Text = ">>"
        Me.Btn_gm407.UseVisualStyleBackColor = True
        '
        'Btn_gm406
        '
        Me.Btn_gm406.Location = New System.Drawing.Point(199, 2)
        Me.Btn_gm406.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm406.Name = "Btn_gm406"
        Me.Btn_gm406.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm406.TabIndex = 3
        Me.Btn_gm406.Text = ">"
        Me.Btn_gm406.UseVisualStyleBackColor = True
        '
        'Btn_gm405
        '
        Me.Btn_gm405.Location = New System.Drawing.Point(163, 2)
        Me.Btn_gm405.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm405.Name = "Btn_gm405"
        Me.Btn_gm405.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm405.TabIndex = 2
        Me.Btn_gm405.Text = "<"
        Me.Btn_gm405.UseVisualStyleBackColor = True
        '
        'Btn_gm404
        '
        Me.Btn_gm404.Location = New System.Drawing.Point(127, 2)
        Me.Btn_gm404.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm404.Name = "Btn_gm404"
        Me.Btn_gm404.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm404.TabIndex = 1
        Me.Btn_gm404.Text = "<<"
        Me.Btn_gm404.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Panel162)
        Me.Panel50.Controls.Add(Me.Pnl_gm403)
        Me.Panel50.Controls.Add(Me.Pnl_gm402)
        Me.Panel50.Controls.Add(Me.Pnl_gm401)
        Me.Panel50.Controls.Add(Me.Pnl_gm400)
        Me.Panel50.Controls.Add(Me.Panel59)
        Me.Panel50.Location = New System.Drawing.Point(107, 8)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(615, 239)
        Me.Panel50.TabIndex = 13
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.Cmb_Edt40)
        Me.Panel162.Controls.Add(Me.Label27)
        Me.Panel162.Location = New System.Drawing.Point(467, 4)
        Me.Panel162.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(82, 51)
        Me.Panel162.TabIndex = 15
        '
        'Cmb_Edt40
        '
        Me.Cmb_Edt40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt40.FormattingEnabled = True
        Me.Cmb_Edt40.Location = New System.Drawing.Point(-1, 26)
        Me.Cmb_Edt40.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edt40.Name = "Cmb_Edt40"
        Me.Cmb_Edt40.Size = New System.Drawing.Size(81, 23)
        Me.Cmb_Edt40.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 5)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 15)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "鉄筋径"
        '
        'Pnl_gm403
        '
        Me.Pnl_gm403.Controls.Add(Me.Panel161)
        Me.Pnl_gm403.Controls.Add(Me.Panel30)
        Me.Pnl_gm403.Controls.Add(Me.Panel52)
        Me.Pnl_gm403.Controls.Add(Me.Panel28)
        Me.Pnl_gm403.Controls.Add(Me.Panel45)
        Me.Pnl_gm403.Location = New System.Drawing.Point(3, 186)
        Me.Pnl_gm403.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm403.Name = "Pnl_gm403"
        Me.Pnl_gm403.Size = New System.Drawing.Size(575, 68)
        Me.Pnl_gm403.TabIndex = 18
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.Lbl_c_Std3)
        Me.Panel161.Controls.Add(Me.Lbl_c_Std4)
        Me.Panel161.Controls.Add(Me.Lbl_c_Std5)
    End Sub

End Class
