Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Lbl_KTk09.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_KTk09.TabIndex = 9
        Me.Lbl_KTk09.Text = "τa = **.***"
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk02})
        Me.ShapeContainer3.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer3.TabIndex = 12
        Me.ShapeContainer3.TabStop = False
        '
        'Lin_KTk02
        '
        Me.Lin_KTk02.Name = "LineShape2"
        Me.Lin_KTk02.X1 = 0
        Me.Lin_KTk02.X2 = 270
        Me.Lin_KTk02.Y1 = 20
        Me.Lin_KTk02.Y2 = 0
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Lbl_KTk07)
        Me.Panel86.Controls.Add(Me.Lbl_KTk08)
        Me.Panel86.Controls.Add(Me.Lbl_KTk06)
        Me.Panel86.Controls.Add(Me.ShapeContainer2)
        Me.Panel86.Location = New System.Drawing.Point(1, 154)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(273, 23)
        Me.Panel86.TabIndex = 17
        '
        'Lbl_KTk07
        '
        Me.Lbl_KTk07.AutoSize = True
        Me.Lbl_KTk07.Location = New System.Drawing.Point(121, 4)
        Me.Lbl_KTk07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk07.Name = "Lbl_KTk07"
        Me.Lbl_KTk07.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_KTk07.TabIndex = 11
        Me.Lbl_KTk07.Text = "≦"
        '
        'Lbl_KTk08
        '
        Me.Lbl_KTk08.AutoSize = True
        Me.Lbl_KTk08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk08.Location = New System.Drawing.Point(159, 2)
        Me.Lbl_KTk08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk08.Name = "Lbl_KTk08"
        Me.Lbl_KTk08.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_KTk08.TabIndex = 10
        Me.Lbl_KTk08.Text = "σch = **.***"
        '
        'Lbl_KTk06
        '
        Me.Lbl_KTk06.AutoSize = True
        Me.Lbl_KTk06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk06.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_KTk06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk06.Name = "Lbl_KTk06"
        Me.Lbl_KTk06.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_KTk06.TabIndex = 9
        Me.Lbl_KTk06.Text = "σca = **.***"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk01})
        Me.ShapeContainer2.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer2.TabIndex = 12
        Me.ShapeContainer2.TabStop = False
        '
        'Lin_KTk01
        '
        Me.Lin_KTk01.Name = "Lin_KTk01"
        Me.Lin_KTk01.X1 = 0
        Me.Lin_KTk01.X2 = 270
        Me.Lin_KTk01.Y1 = 20
        Me.Lin_KTk01.Y2 = 0
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.Label28)
        Me.Panel163.Location = New System.Drawing.Point(1, 66)
        Me.Panel163.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(273, 23)
        Me.Panel163.TabIndex = 19
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(17, 4)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(217, 15)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "押込み力／引抜き力に対する照査"
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.Label30)
        Me.Panel164.Location = New System.Drawing.Point(273, 66)
        Me.Panel164.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(274, 23)
        Me.Panel164.TabIndex = 20
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(52, 4)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(170, 15)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "曲げモーメントに対する照査"
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.Lbl_KTk16)
        Me.Panel165.Controls.Add(Me.Lbl_KTk15)
        Me.Panel165.Controls.Add(Me.Lbl_KTk14)
        Me.Panel165.Controls.Add(Me.Lbl_KTk13)
        Me.Panel165.Controls.Add(Me.Lbl_KTk12)
        Me.Panel165.Controls.Add(Me.ShapeContainer48)
        Me.Panel165.Location = New System.Drawing.Point(1, 88)
        Me.Panel165.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(273, 23)
        Me.Panel165.TabIndex = 21
        '
        'Lbl_KTk16
        '
        Me.Lbl_KTk16.AutoSize = True
        Me.Lbl_KTk16.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_KTk16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk16.Name = "Lbl_KTk16"
        Me.Lbl_KTk16.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_KTk16.TabIndex = 9
        Me.Lbl_KTk16.Text = "(m)"
        '
        'Lbl_KTk15
        '
        Me.Lbl_KTk15.AutoSize = True
        Me.Lbl_KTk15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk15.Location = New System.Drawing.Point(159, 4)
        Me.Lbl_KTk15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk15.Name = "Lbl_KTk15"
        Me.Lbl_KTk15.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_KTk15.TabIndex = 8
        Me.Lbl_KTk15.Text = "1.000"
        '
        'Lbl_KTk14
        '
        Me.Lbl_KTk14.AutoSize = True
        Me.Lbl_KTk14.Location = New System.Drawing.Point(121, 4)
        Me.Lbl_KTk14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk14.Name = "Lbl_KTk14"
        Me.Lbl_KTk14.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_KTk14.TabIndex = 7
        Me.Lbl_KTk14.Text = "≦"
        '
        'Lbl_KTk13
        '
        Me.Lbl_KTk13.AutoSize = True
        Me.Lbl_KTk13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk13.Location = New System.Drawing.Point(57, 4)
        Me.Lbl_KTk13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk13.Name = "Lbl_KTk13"
        Me.Lbl_KTk13.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_KTk13.TabIndex = 6
        Me.Lbl_KTk13.Text = "1.000"
        '
        'Lbl_KTk12
        '
        Me.Lbl_KTk12.AutoSize = True
        Me.Lbl_KTk12.Location = New System.Drawing.Point(20, 4)
        Me.Lbl_KTk12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk12.Name = "Lbl_KTk12"
        Me.Lbl_KTk12.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_KTk12.TabIndex = 2
        Me.Lbl_KTk12.Text = "L = "
        '
        'ShapeContainer48
        '
        Me.ShapeContainer48.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer48.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer48.Name = "ShapeContainer48"
        Me.ShapeContainer48.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk04})
        Me.ShapeContainer48.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer48.TabIndex = 10
        Me.ShapeContainer48.TabStop = False
        '
        'Lin_KTk04
        '
        Me.Lin_KTk04.Name = "Lin_KTk04"
        Me.Lin_KTk04.X1 = 0
        Me.Lin_KTk04.X2 = 270
        Me.Lin_KTk04.Y1 = 20
        Me.Lin_KTk04.Y2 = 0
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.Lbl_KTk21)
        Me.Panel166.Controls.Add(Me.Lbl_KTk20)
        Me.Panel166.Controls.Add(Me.Lbl_KTk19)
        Me.Panel166.Controls.Add(Me.Lbl_KTk18)
        Me.Panel166.Controls.Add(Me.Lbl_KTk17)
        Me.Panel166.Controls.Add(Me.ShapeContainer49)
        Me.Panel166.Location = New System.Drawing.Point(273, 88)
        Me.Panel166.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(274, 23)
        Me.Panel166.TabIndex = 22
        '
        'Lbl_KTk21
        '
        Me.Lbl_KTk21.AutoSize = True
        Me.Lbl_KTk21.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_KTk21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk21.Name = "Lbl_KTk21"
        Me.Lbl_KTk21.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_KTk21.TabIndex = 14
        Me.Lbl_KTk21.Text = "(m)"
        '
        'Lbl_KTk20
        '
        Me.Lbl_KTk20.AutoSize = True
        Me.Lbl_KTk20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk20.Location = New System.Drawing.Point(163, 4)
        Me.Lbl_KTk20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk20.Name = "Lbl_KTk20"
        Me.Lbl_KTk20.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_KTk20.TabIndex = 13
        Me.Lbl_KTk20.Text = "1.000"
        '
        'Lbl_KTk19
        '
        Me.Lbl_KTk19.AutoSize = True
        Me.Lbl_KTk19.Location = New System.Drawing.Point(127, 4)
        Me.Lbl_KTk19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk19.Name = "Lbl_KTk19"
        Me.Lbl_KTk19.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_KTk19.TabIndex = 12
        Me.Lbl_KTk19.Text = "≦"
        '
        'Lbl_KTk18
        '
        Me.Lbl_KTk18.AutoSize = True
        Me.Lbl_KTk18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk18.Location = New System.Drawing.Point(57, 4)
        Me.Lbl_KTk18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk18.Name = "Lbl_KTk18"
        Me.Lbl_KTk18.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_KTk18.TabIndex = 11
        Me.Lbl_KTk18.Text = "1.000"
        '
        'Lbl_KTk17
        '
        Me.Lbl_KTk17.AutoSize = True
        Me.Lbl_KTk17.Location = New System.Drawing.Point(20, 4)
        Me.Lbl_KTk17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk17.Name = "Lbl_KTk17"
        Me.Lbl_KTk17.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_KTk17.TabIndex = 10
        Me.Lbl_KTk17.Text = "L = "
        '
        'ShapeContainer49
        '
        Me.ShapeContainer49.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer49.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer49.Name = "ShapeContainer49"
        Me.ShapeContainer49.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk05})
        Me.ShapeContainer49.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer49.TabIndex = 15
        Me.ShapeContainer49.TabStop = False
        '
        'Lin_KTk05
        '
        Me.Lin_KTk05.Name = "Lin_KTk05"
        Me.Lin_KTk05.X1 = 0
        Me.Lin_KTk05.X2 = 270
        Me.Lin_KTk05.Y1 = 20
        Me.Lin_KTk05.Y2 = 0
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label66)
        Me.Panel83.Location = New System.Drawing.Point(1, 110)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(546, 23)
        Me.Panel83.TabIndex = 14
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(156, 2)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(215, 15)
        Me.Label66.TabIndex = 2
        Me.Label66.Text = "水平力及びモーメントに対する照査"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label60)
        Me.Panel79.Location = New System.Drawing.Point(1, 0)
        Me.Panel79.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(546, 23)
        Me.Panel79.TabIndex = 5
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(187, 2)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(157, 15)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "押し込み力に対する照査"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label19)
        Me.Panel84.Location = New System.Drawing.Point(1, 132)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(273, 23)
        Me.Panel84.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 1)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(232, 15)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "上部工コンクリートの水平支圧応力度"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label67)
        Me.Panel85.Location = New System.Drawing.Point(273, 132)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(274, 23)
        Me.Panel85.TabIndex = 16
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(19, 2)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(220, 15)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "杭の水平方向押抜きせん断応力度"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Lbl_KTk04)
        Me.Panel80.Controls.Add(Me.Lbl_KTk05)
        Me.Panel80.Controls.Add(Me.Lbl_KTk03)
        Me.Panel80.Controls.Add(Me.ShapeContainer50)
        Me.Panel80.Location = New System.Drawing.Point(273, 44)
        Me.Panel80.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(274, 23)
        Me.Panel80.TabIndex = 13
        '
        'Lbl_KTk04
        '
        Me.Lbl_KTk04.AutoSize = True
        Me.Lbl_KTk04.Location = New System.Drawing.Point(127, 4)
        Me.Lbl_KTk04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk04.Name = "Lbl_KTk04"
        Me.Lbl_KTk04.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_KTk04.TabIndex = 8
        Me.Lbl_KTk04.Text = "≦"
        '
        'Lbl_KTk05
        '
        Me.Lbl_KTk05.AutoSize = True
        Me.Lbl_KTk05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk05.Location = New System.Drawing.Point(163, 4)
        Me.Lbl_KTk05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk05.Name = "Lbl_KTk05"
        Me.Lbl_KTk05.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_KTk05.TabIndex = 7
        Me.Lbl_KTk05.Text = "τv = **.***"
        '
        'Lbl_KTk03
        '
        Me.Lbl_KTk03.AutoSize = True
        Me.Lbl_KTk03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KTk03.Location = New System.Drawing.Point(15, 4)
        Me.Lbl_KTk03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KTk03.Name = "Lbl_KTk03"
        Me.Lbl_KTk03.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_KTk03.TabIndex = 6
        Me.Lbl_KTk03.Text = "τa = **.***"
        '
        'ShapeContainer50
        '
        Me.ShapeContainer50.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer50.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer50.Name = "ShapeContainer50"
        Me.ShapeContainer50.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk03})
        Me.ShapeContainer50.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer50.TabIndex = 9
        Me.ShapeContainer50.TabStop = False
        '
        'Lin_KTk03
        '
        Me.Lin_KTk03.Name = "Lin_KTk03"
        Me.Lin_KTk03.X1 = 0
        Me.Lin_KTk03.X2 = 270
        Me.Lin_KTk03.Y1 = 20
        Me.Lin_KTk03.Y2 = 0
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label64)
        Me.Panel81.Location = New System.Drawing.Point(1, 22)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(273, 23)
        Me.Panel81.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(12, 4)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(232, 15)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "上部工コンクリートの垂直支圧応力度"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label4)
        Me.Panel87.Location = New System.Drawing.Point(273, 22)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(274, 23)
        Me.Panel87.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1, 4)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(253, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "上部工コンクリートの押抜きせん断応力度"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm103
        '
        Me.Pnl_gm103.Controls.Add(Me.Panel19)
        Me.Pnl_gm103.Controls.Add(Me.Panel24)
        Me.Pnl_gm103.Controls.Add(Me.Panel21)
        Me.Pnl_gm103.Controls.Add(Me.Panel20)
        Me.Pnl_gm103.Controls.Add(Me.Panel74)
        Me.Pnl_gm103.Controls.Add(Me.Panel16)
        Me.Pnl_gm103.Controls.Add(Me.Panel18)
        Me.Pnl_gm103.Controls.Add(Me.Panel73)
        Me.Pnl_gm103.Controls.Add(Me.Panel17)
        Me.Pnl_gm103.Controls.Add(Me.Panel22)
        Me.Pnl_gm103.Location = New System.Drawing.Point(3, 54)
        Me.Pnl_gm103.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm103.Name = "Pnl_gm103"
        Me.Pnl_gm103.Size = New System.Drawing.Size(553, 156)
        Me.Pnl_gm103.TabIndex = 15
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Lbl_Gnk111)
        Me.Panel19.Controls.Add(Me.Lbl_Gnk110)
        Me.Panel19.Controls.Add(Me.Lbl_Gnk109)
        Me.Panel19.Controls.Add(Me.ShapeContainer13)
        Me.Panel19.Location = New System.Drawing.Point(1, 110)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(546, 23)
        Me.Panel19.TabIndex = 16
        '
        'Lbl_Gnk111
        '
        Me.Lbl_Gnk111.AutoSize = True
        Me.Lbl_Gnk111.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk111.Location = New System.Drawing.Point(292, 4)
        Me.Lbl_Gnk111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk111.Name = "Lbl_Gnk111"
        Me.Lbl_Gnk111.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk111.TabIndex = 8
        Me.Lbl_Gnk111.Text = "1.000"
        '
        'Lbl_Gnk110
        '
        Me.Lbl_Gnk110.AutoSize = True
        Me.Lbl_Gnk110.Location = New System.Drawing.Point(260, 5)
        Me.Lbl_Gnk110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk110.Name = "Lbl_Gnk110"
        Me.Lbl_Gnk110.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk110.TabIndex = 7
        Me.Lbl_Gnk110.Text = "≦"
        '
        'Lbl_Gnk109
        '
        Me.Lbl_Gnk109.AutoSize = True
        Me.Lbl_Gnk109.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk109.Location = New System.Drawing.Point(209, 4)
        Me.Lbl_Gnk109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk109.Name = "Lbl_Gnk109"
        Me.Lbl_Gnk109.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk109.TabIndex = 6
        Me.Lbl_Gnk109.Text = "1.000"
        '
        'ShapeContainer13
        '
        Me.ShapeContainer13.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer13.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer13.Name = "ShapeContainer13"
        Me.ShapeContainer13.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk103})
        Me.ShapeContainer13.Size = New System.Drawing.Size(544, 21)
        Me.ShapeContainer13.TabIndex = 9
        Me.ShapeContainer13.TabStop = False
        '
        'Lin_Gnk103
        '
        Me.Lin_Gnk103.Name = "Lin_Gnk103"
        Me.Lin_Gnk103.X1 = 2
        Me.Lin_Gnk103.X2 = 545
        Me.Lin_Gnk103.Y1 = 20
        Me.Lin_Gnk103.Y2 = 0
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label20)
        Me.Panel24.Location = New System.Drawing.Point(1, 0)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(273, 23)
        Me.Panel24.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(41, 4)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(180, 15)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "押し抜きせん断に対する照査"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label17)
        Me.Panel21.Location = New System.Drawing.Point(1, 88)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(546, 23)
        Me.Panel21.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(141, 4)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(252, 15)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "水平方向の押し抜きせん断に対する照査"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label16)
        Me.Panel20.Location = New System.Drawing.Point(273, 0)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(274, 23)
        Me.Panel20.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(53, 4)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 15)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "引き抜きせん断に対する照査"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Lbl_Gnk108)
        Me.Panel74.Controls.Add(Me.Lbl_Gnk107)
        Me.Panel74.Controls.Add(Me.Lbl_Gnk106)
        Me.Panel74.Controls.Add(Me.ShapeContainer12)
        Me.Panel74.Location = New System.Drawing.Point(273, 66)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(274, 23)
        Me.Panel74.TabIndex = 14
        '
        'Lbl_Gnk108
        '
        Me.Lbl_Gnk108.AutoSize = True
        Me.Lbl_Gnk108.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk108.Location = New System.Drawing.Point(156, 4)
        Me.Lbl_Gnk108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk108.Name = "Lbl_Gnk108"
        Me.Lbl_Gnk108.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk108.TabIndex = 8
        Me.Lbl_Gnk108.Text = "1.000"
        '
        'Lbl_Gnk107
        '
        Me.Lbl_Gnk107.AutoSize = True
        Me.Lbl_Gnk107.Location = New System.Drawing.Point(124, 5)
        Me.Lbl_Gnk107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk107.Name = "Lbl_Gnk107"
        Me.Lbl_Gnk107.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk107.TabIndex = 7
        Me.Lbl_Gnk107.Text = "≦"
        '
        'Lbl_Gnk106
        '
        Me.Lbl_Gnk106.AutoSize = True
        Me.Lbl_Gnk106.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk106.Location = New System.Drawing.Point(73, 4)
        Me.Lbl_Gnk106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk106.Name = "Lbl_Gnk106"
        Me.Lbl_Gnk106.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk106.TabIndex = 6
        Me.Lbl_Gnk106.Text = "1.000"
        '
        'ShapeContainer12
        '
        Me.ShapeContainer12.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer12.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer12.Name = "ShapeContainer12"
        Me.ShapeContainer12.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk102})
        Me.ShapeContainer12.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer12.TabIndex = 9
        Me.ShapeContainer12.TabStop = False
        '
        'Lin_Gnk102
        '
        Me.Lin_Gnk102.Name = "Lin_Gnk102"
        Me.Lin_Gnk102.X1 = 1
        Me.Lin_Gnk102.X2 = 270
        Me.Lin_Gnk102.Y1 = 20
        Me.Lin_Gnk102.Y2 = 0
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label12)
        Me.Panel16.Location = New System.Drawing.Point(1, 44)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(273, 23)
        Me.Panel16.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 2)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(217, 15)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "押込み力／引抜き力に対する照査"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label14)
        Me.Panel18.Location = New System.Drawing.Point(273, 44)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(274, 23)
        Me.Panel18.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(52, 2)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "曲げモーメントに対する照査"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Lbl_Gnk102)
        Me.Panel73.Controls.Add(Me.Lbl_Gnk101)
        Me.Panel73.Controls.Add(Me.Lbl_Gnk100)
        Me.Panel73.Controls.Add(Me.ShapeContainer9)
        Me.Panel73.Location = New System.Drawing.Point(1, 22)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(273, 23)
        Me.Panel73.TabIndex = 10
        '
        'Lbl_Gnk102
        '
        Me.Lbl_Gnk102.AutoSize = True
        Me.Lbl_Gnk102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk102.Location = New System.Drawing.Point(156, 4)
        Me.Lbl_Gnk102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk102.Name = "Lbl_Gnk102"
        Me.Lbl_Gnk102.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk102.TabIndex = 8
        Me.Lbl_Gnk102.Text = "1.000"
        '
        'Lbl_Gnk101
        '
        Me.Lbl_Gnk101.AutoSize = True
        Me.Lbl_Gnk101.Location = New System.Drawing.Point(124, 5)
        Me.Lbl_Gnk101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk101.Name = "Lbl_Gnk101"
        Me.Lbl_Gnk101.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk101.TabIndex = 7
        Me.Lbl_Gnk101.Text = "≦"
        '
        'Lbl_Gnk100
        '
        Me.Lbl_Gnk100.AutoSize = True
        Me.Lbl_Gnk100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk100.Location = New System.Drawing.Point(73, 4)
        Me.Lbl_Gnk100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk100.Name = "Lbl_Gnk100"
        Me.Lbl_Gnk100.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk100.TabIndex = 6
        Me.Lbl_Gnk100.Text = "1.000"
        '
        'ShapeContainer9
        '
        Me.ShapeContainer9.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer9.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer9.Name = "ShapeContainer9"
        Me.ShapeContainer9.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk100})
        Me.ShapeContainer9.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer9.TabIndex = 9
        Me.ShapeContainer9.TabStop = False
        '
        'Lin_Gnk100
        '
        Me.Lin_Gnk100.Name = "Lin_Gnk100"
        Me.Lin_Gnk100.X1 = 1
        Me.Lin_Gnk100.X2 = 270
        Me.Lin_Gnk100.Y1 = 20
        Me.Lin_Gnk100.Y2 = 0
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Lbl_Gnk105)
        Me.Panel17.Controls.Add(Me.Lbl_Gnk104)
        Me.Panel17.Controls.Add(Me.Lbl_Gnk103)
        Me.Panel17.Controls.Add(Me.ShapeContainer11)
        Me.Panel17.Location = New System.Drawing.Point(1, 66)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(273, 23)
        Me.Panel17.TabIndex = 12
        '
        'Lbl_Gnk105
        '
        Me.Lbl_Gnk105.AutoSize = True
        Me.Lbl_Gnk105.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk105.Location = New System.Drawing.Point(156, 4)
        Me.Lbl_Gnk105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk105.Name = "Lbl_Gnk105"
        Me.Lbl_Gnk105.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk105.TabIndex = 8
        Me.Lbl_Gnk105.Text = "1.000"
        '
        'Lbl_Gnk104
        '
        Me.Lbl_Gnk104.AutoSize = True
        Me.Lbl_Gnk104.Location = New System.Drawing.Point(124, 5)
        Me.Lbl_Gnk104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk104.Name = "Lbl_Gnk104"
        Me.Lbl_Gnk104.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk104.TabIndex = 7
        Me.Lbl_Gnk104.Text = "≦"
        '
        'Lbl_Gnk103
        '
        Me.Lbl_Gnk103.AutoSize = True
        Me.Lbl_Gnk103.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk103.Location = New System.Drawing.Point(73, 4)
        Me.Lbl_Gnk103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk103.Name = "Lbl_Gnk103"
        Me.Lbl_Gnk103.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk103.TabIndex = 6
        Me.Lbl_Gnk103.Text = "1.000"
        '
        'ShapeContainer11
        '
        Me.ShapeContainer11.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer11.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer11.Name = "ShapeContainer11"
        Me.ShapeContainer11.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk101})
        Me.ShapeContainer11.Size = New System.Drawing.Size(271, 21)
        Me.ShapeContainer11.TabIndex = 9
        Me.ShapeContainer11.TabStop = False
        '
        'Lin_Gnk101
        '
        Me.Lin_Gnk101.Name = "Lin_Gnk101"
        Me.Lin_Gnk101.X1 = 1
        Me.Lin_Gnk101.X2 = 270
        Me.Lin_Gnk101.Y1 = 20
        Me.Lin_Gnk101.Y2 = 0
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Lbl_Gnk114)
        Me.Panel22.Controls.Add(Me.Lbl_Gnk113)
        Me.Panel22.Controls.Add(Me.Lbl_Gnk112)
        Me.Panel22.Controls.Add(Me.ShapeContainer10)
        Me.Panel22.Location = New System.Drawing.Point(273, 22)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(274, 23)
        Me.Panel22.TabIndex = 11
        '
        'Lbl_Gnk114
        '
        Me.Lbl_Gnk114.AutoSize = True
        Me.Lbl_Gnk114.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk114.Location = New System.Drawing.Point(156, 4)
        Me.Lbl_Gnk114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk114.Name = "Lbl_Gnk114"
        Me.Lbl_Gnk114.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk114.TabIndex = 8
        Me.Lbl_Gnk114.Text = "1.000"
        '
        'Lbl_Gnk113
        '
        Me.Lbl_Gnk113.AutoSize = True
        Me.Lbl_Gnk113.Location = New System.Drawing.Point(124, 5)
        Me.Lbl_Gnk113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk113.Name = "Lbl_Gnk113"
        Me.Lbl_Gnk113.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Gnk113.TabIndex = 7
        Me.Lbl_Gnk113.Text = "≦"
        '
        'Lbl_Gnk112
        '
        Me.Lbl_Gnk112.AutoSize = True
        Me.Lbl_Gnk112.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk112.Location = New System.Drawing.Point(73, 4)
        Me.Lbl_Gnk112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Gnk112.Name = "Lbl_Gnk112"
        Me.Lbl_Gnk112.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Gnk112.TabIndex = 6
        Me.Lbl_Gnk112.Text = "1.000"
        '
        'ShapeContainer10
        '
        Me.ShapeContainer10.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer10.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer10.Name = "ShapeContainer10"
        Me.ShapeContainer10.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk104})
        Me.ShapeContainer10.Size = New System.Drawing.Size(272, 21)
        Me.ShapeContainer10.TabIndex = 9
        Me.ShapeContainer10.TabStop = False
        '
        'Lin_Gnk104
        '
        Me.Lin_Gnk104.Name = "Lin_Gnk104"
        Me.Lin_Gnk104.X1 = 1
        Me.Lin_Gnk104.X2 = 270
        Me.Lin_Gnk104.Y1 = 20
        Me.Lin_Gnk104.Y2 = 0
        '
        'Pnl_gm100
        '
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm103)
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm102)
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm101)
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm100)
        Me.Pnl_gm100.Controls.Add(Me.Cmb_Lst01)
        Me.Pnl_gm100.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm100.Name = "Pnl_gm100"
        Me.Pnl_gm100.Size = New System.Drawing.Size(144, 51)
        Me.Pnl_gm100.TabIndex = 0
        '
        'Btn_gm103
        '
        Me.Btn_gm103.Location = New System.Drawing.Point(108, 24)
        Me.Btn_gm103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm103.Name = "Btn_gm103"
        Me.Btn_gm103.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm103.TabIndex = 4
        Me.Btn_gm103.Text = ">>"
        Me.Btn_gm103.UseVisualStyleBackColor = True
        '
        'Btn_gm102
        '
        Me.Btn_gm102.Location = New System.Drawing.Point(72, 24)
        Me.Btn_gm102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm102.Name = "Btn_gm102"
        Me.Btn_gm102.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm102.TabIndex = 3
        Me.Btn_gm102.Text = ">"
        Me.Btn_gm102.UseVisualStyleBackColor = True
        '
        'Btn_gm101
        '
        Me.Btn_gm101.Location = New System.Drawing.Point(36, 24)
        Me.Btn_gm101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm101.Name = "Btn_gm101"
        Me.Btn_gm101.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm101.TabIndex = 2
        Me.Btn_gm101.Text = "<"
        Me.Btn_gm101.UseVisualStyleBackColor = True
        '
        'Btn_gm100
        '
        Me.Btn_gm100.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm100.Name = "Btn_gm100"
        Me.Btn_gm100.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm100.TabIndex = 1
        Me.Btn_gm100.Text = "<<"
        Me.Btn_gm100.UseVisualStyleBackColor = True
        '
        'Cmb_Lst01
        '
        Me.Cmb_Lst01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst01.FormattingEnabled = True
        Me.Cmb_Lst01.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst01.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst01.Name = "Cmb_Lst01"
        Me.Cmb_Lst01.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_Lst01.TabIndex = 1
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Lbl_KJ100)
        Me.Panel23.Location = New System.Drawing.Point(149, 4)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel23.Size = New System.Drawing.Size(401, 51)
        Me.Panel23.TabIndex = 4
        '
        'Lbl_KJ100
        '
        Me.Lbl_KJ100.AutoSize = True
        Me.Lbl_KJ100.Location = New System.Drawing.Point(55, 16)
        Me.Lbl_KJ100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ100.Name = "Lbl_KJ100"
        Me.Lbl_KJ100.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_KJ100.TabIndex = 2
        Me.Lbl_KJ100.Text = "検討条件"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Txt_Lst01)
        Me.Panel13.Controls.Add(Me.Label11)
        Me.Panel13.Controls.Add(Me.Btn_gm107)
        Me.Panel13.Controls.Add(Me.Btn_gm106)
        Me.Panel13.Controls.Add(Me.Btn_gm105)
        Me.Panel13.Controls.Add(Me.Btn_gm104)
        Me.Panel13.Location = New System.Drawing.Point(107, 251)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(276, 32)
        Me.Panel13.TabIndex = 14
        '
        'Txt_Lst01
        '
        Me.Txt_Lst01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Lst01.Location = New System.Drawing.Point(45, 5)
        Me.Txt_Lst01.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Lst01.Name = "Txt_Lst01"
        Me.Txt_Lst01.Size = New System.Drawing.Size(57, 22)
        Me.Txt_Lst01.TabIndex = 6
        Me.Txt_Lst01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 9)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 15)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Page"
        '
        'Btn_gm107
        '
        Me.Btn_gm107.Location = New System.Drawing.Point(235, 2)
        Me.Btn_gm107.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm107.Name = "Btn_gm107"
        Me.Btn_gm107.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm107.TabIndex = 4
        Me.Btn_gm107.Text = ">>"
        Me.Btn_gm107.UseVisualStyleBackColor = True
        '
        'Btn_gm106
        '
        Me.Btn_gm106.Location = New System.Drawing.Point(199, 2)
        Me.Btn_gm106.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm106.Name = "Btn_gm106"
        Me.Btn_gm106.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm106.TabIndex = 3
        Me.Btn_gm106.Text = ">"
        Me.Btn_gm106.UseVisualStyleBackColor = True
        '
        'Btn_gm105
        '
        Me.Btn_gm105.Location = New System.Drawing.Point(163, 2)
        Me.Btn_gm105.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm105.Name = "Btn_gm105"
        Me.Btn_gm105.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm105.TabIndex = 2
        Me.Btn_gm105.Text = "<"
        Me.Btn_gm105.UseVisualStyleBackColor = True
        '
        'Btn_gm104
        '
        Me.Btn_gm104.Location = New System.Drawing.Point(127, 2)
        Me.Btn_gm104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm104.Name = "Btn_gm104"
        Me.Btn_gm104.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm104.TabIndex = 1
        Me.Btn_gm104.Text = "<<"
        Me.Btn_gm104.UseVisualStyleBackColor = True
        '
        'Tab_P005
        '
        Me.Tab_P005.Controls.Add(Me.Panel167)
        Me.Tab_P005.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P005.Name = "Tab_P005"
        Me.Tab_P005.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P005.Size = New System.Drawing.Size(800, 287)
        Me.Tab_P005.TabIndex = 5
        Me.Tab_P005.Text = "継手溶接部"
        Me.Tab_P005.UseVisualStyleBackColor = True
        '
        'Panel167
        '
        Me.Panel167.Controls.Add(Me.Panel168)
        Me.Panel167.Controls.Add(Me.Panel169)
        Me.Panel167.Controls.Add(Me.Panel172)
        Me.Panel167.Location = New System.Drawing.Point(107, 8)
        Me.Panel167.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(553, 134)
        Me.Panel167.TabIndex = 14
        '
        'Panel168
        '
        Me.Panel168.Controls.Add(Me.Btn_gm603)
        Me.Panel168.Controls.Add(Me.Btn_gm602)
        Me.Panel168.Controls.Add(Me.Btn_gm601)
        Me.Panel168.Controls.Add(Me.Btn_gm600)
        Me.Panel168.Controls.Add(Me.Cmb_Lst06)
        Me.Panel168.Location = New System.Drawing.Point(4, 4)
        Me.Panel168.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(144, 50)
        Me.Panel168.TabIndex = 0
        '
        'Btn_gm603
        '
        Me.Btn_gm603.Location = New System.Drawing.Point(108, 24)
        Me.Btn_gm603.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm603.Name = "Btn_gm603"
        Me.Btn_gm603.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm603.TabIndex = 4
        Me.Btn_gm603.Text = ">>"
        Me.Btn_gm603.UseVisualStyleBackColor = True
        '
        'Btn_gm602
        '
        Me.Btn_gm602.Location = New System.Drawing.Point(72, 24)
        Me.Btn_gm602.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm602.Name = "Btn_gm602"
        Me.Btn_gm602.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm602.TabIndex = 3
        Me.Btn_gm602.Text = ">"
        Me.Btn_gm602.UseVisualStyleBackColor = True
        '
        'Btn_gm601
        '
        Me.Btn_gm601.Location = New System.Drawing.Point(36, 24)
        Me.Btn_gm601.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm601.Name = "Btn_gm601"
        Me.Btn_gm601.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm601.TabIndex = 2
        Me.Btn_gm601.Text = "<"
        Me.Btn_gm601.UseVisualStyleBackColor = True
        '
        'Btn_gm600
        '
        Me.Btn_gm600.Location = New System.Drawing.Point(0, 24)
        Me.Btn_gm600.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm600.Name = "Btn_gm600"
        Me.Btn_gm600.Size = New System.Drawing.Size(36, 27)
        Me.Btn_gm600.TabIndex = 1
        Me.Btn_gm600.Text = "<<"
        Me.Btn_gm600.UseVisualStyleBackColor = True
        '
        'Cmb_Lst06
        '
        Me.Cmb_Lst06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst06.FormattingEnabled = True
        Me.Cmb_Lst06.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst06.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Lst06.Name = "Cmb_Lst06"
        Me.Cmb_Lst06.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_Lst06.TabIndex = 1
        '
        'Panel169
        '
        Me.Panel169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel169.Controls.Add(Me.Pnl_Tgh0)
        Me.Panel169.Controls.Add(Me.ShapeContainer51)
        Me.Panel169.Location = New System.Drawing.Point(4, 54)
        Me.Panel169.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(546, 41)
        Me.Panel169.TabIndex = 1
        '
        'Pnl_Tgh0
        '
        Me.Pnl_Tgh0.Controls.Add(Me.Lbl_Tgh02)
        Me.Pnl_Tgh0.Controls.Add(Me.Lbl_Tgh00)
        Me.Pnl_Tgh0.Controls.Add(Me.Lbl_Tgh04)
        Me.Pnl_Tgh0.Controls.Add(Me.Lbl_Tgh03)
        Me.Pnl_Tgh0.Controls.Add(Me.Lbl_Tgh01)
        Me.Pnl_Tgh0.Location = New System.Drawing.Point(9, 6)
        Me.Pnl_Tgh0.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Tgh0.Name = "Pnl_Tgh0"
        Me.Pnl_Tgh0.Size = New System.Drawing.Size(525, 28)
        Me.Pnl_Tgh0.TabIndex = 15
        '
        'Lbl_Tgh02
        '
        Me.Lbl_Tgh02.AutoSize = True
        Me.Lbl_Tgh02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Tgh02.Location = New System.Drawing.Point(259, 6)
        Me.Lbl_Tgh02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tgh02.Name = "Lbl_Tgh02"
        Me.Lbl_Tgh02.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Tgh02.TabIndex = 16
        Me.Lbl_Tgh02.Text = "***.***"
        '
        'Lbl_Tgh00
        '
        Me.Lbl_Tgh00.AutoSize = True
        Me.Lbl_Tgh00.Location = New System.Drawing.Point(87, 6)
        Me.Lbl_Tgh00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tgh00.Name = "Lbl_Tgh00"
        Me.Lbl_Tgh00.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_Tgh00.TabIndex = 15
        Me.Lbl_Tgh00.Text = "累積損傷率"
        '
        'Lbl_Tgh04
        '
        Me.Lbl_Tgh04.AutoSize = True
        Me.Lbl_Tgh04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Tgh04.Location = New System.Drawing.Point(375, 6)
        Me.Lbl_Tgh04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tgh04.Name = "Lbl_Tgh04"
        Me.Lbl_Tgh04.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Tgh04.TabIndex = 7
        Me.Lbl_Tgh04.Text = "1.000"
        '
        'Lbl_Tgh03
        '
        Me.Lbl_Tgh03.AutoSize = True
        Me.Lbl_Tgh03.Location = New System.Drawing.Point(335, 6)
        Me.Lbl_Tgh03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tgh03.Name = "Lbl_Tgh03"
        Me.Lbl_Tgh03.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_Tgh03.TabIndex = 6
        Me.Lbl_Tgh03.Text = "≦"
        '
        'Lbl_Tgh01
        '
        Me.Lbl_Tgh01.AutoSize = True
        Me.Lbl_Tgh01.Location = New System.Drawing.Point(177, 6)
        Me.Lbl_Tgh01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tgh01.Name = "Lbl_Tgh01"
        Me.Lbl_Tgh01.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_Tgh01.TabIndex = 11
        Me.Lbl_Tgh01.Text = "Σ(n/N) ="
        Me.Lbl_Tgh01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ShapeContainer51
        '
        Me.ShapeContainer51.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer51.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer51.Name = "ShapeContainer51"
        Me.ShapeContainer51.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Tgh00})
        Me.ShapeContainer51.Size = New System.Drawing.Size(544, 39)
        Me.ShapeContainer51.TabIndex = 15
        Me.ShapeContainer51.TabStop = False
        '
        'Lin_Tgh00
        '
        Me.Lin_Tgh00.Name = "Lin_Tgh00"
        Me.Lin_Tgh00.X1 = -1
        Me.Lin_Tgh00.X2 = 545
        Me.Lin_Tgh00.Y1 = 38
        Me.Lin_Tgh00.Y2 = -1
        '
        'Panel172
        '
        Me.Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel172.Controls.Add(Me.Lbl_KJ600)
        Me.Panel172.Location = New System.Drawing.Point(149, 4)
        Me.Panel172.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(401, 51)
        Me.Panel172.TabIndex = 4
        '
        'Lbl_KJ600
        '
        Me.Lbl_KJ600.AutoSize = True
        Me.Lbl_KJ600.Location = New System.Drawing.Point(55, 16)
        Me.Lbl_KJ600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_KJ600.Name = "Lbl_KJ600"
        Me.Lbl_KJ600.Size = New System.Drawing.Size(154, 15)
        Me.Lbl_KJ600.TabIndex = 3
        Me.Lbl_KJ600.Text = "継手溶接部の疲労限界"
        '
        'Tab_P200
        '
        Me.Tab_P200.Controls.Add(Me.Panel62)
        Me.Tab_P200.Location = New System.Drawing.Point(4, 25)
        Me.Tab_P200.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P200.Name = "Tab_P200"
        Me.Tab_P200.Size = New System.Drawing.Size(821, 457)
        Me.Tab_P200.TabIndex = 5
        Me.Tab_P200.Text = "カーテン版"
        Me.Tab_P200.UseVisualStyleBackColor = True
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Pnl_gm502)
        Me.Panel62.Controls.Add(Me.Pnl_gm501)
        Me.Panel62.Controls.Add(Me.Pnl_gm511)
        Me.Panel62.Controls.Add(Me.Pnl_gm504)
        Me.Panel62.Controls.Add(Me.Pnl_gm510)
        Me.Panel62.Controls.Add(Me.Pnl_gm503)
        Me.Panel62.Controls.Add(Me.Pnl_gm500)
        Me.Panel62.Location = New System.Drawing.Point(101, 4)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(716, 424)
        Me.Panel62.TabIndex = 13
        '
        'Pnl_gm502
        '
        Me.Pnl_gm502.Controls.Add(Me.Panel142)
        Me.Pnl_gm502.Controls.Add(Me.Panel137)
        Me.Pnl_gm502.Controls.Add(Me.Panel130)
        Me.Pnl_gm502.Controls.Add(Me.Panel131)
        Me.Pnl_gm502.Controls.Add(Me.Panel133)
        Me.Pnl_gm502.Controls.Add(Me.Panel135)
        Me.Pnl_gm502.Controls.Add(Me.Panel107)
        Me.Pnl_gm502.Controls.Add(Me.Panel122)
        Me.Pnl_gm502.Controls.Add(Me.Panel105)
        Me.Pnl_gm502.Controls.Add(Me.Panel104)
        Me.Pnl_gm502.Controls.Add(Me.Panel101)
        Me.Pnl_gm502.Controls.Add(Me.Panel100)
        Me.Pnl_gm502.Controls.Add(Me.Panel106)
        Me.Pnl_gm502.Controls.Add(Me.Panel108)
        Me.Pnl_gm502.Controls.Add(Me.Panel110)
        Me.Pnl_gm502.Controls.Add(Me.Panel112)
        Me.Pnl_gm502.Controls.Add(Me.Panel115)
        Me.Pnl_gm502.Controls.Add(Me.Panel116)
        Me.Pnl_gm502.Controls.Add(Me.Panel118)
        Me.Pnl_gm502.Controls.Add(Me.Panel119)
        Me.Pnl_gm502.Controls.Add(Me.Panel120)
        Me.Pnl_gm502.Controls.Add(Me.Panel121)
        Me.Pnl_gm502.Controls.Add(Me.Panel123)
    End Sub

End Class
