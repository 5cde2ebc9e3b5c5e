' Prepares the calculation-condition tab. It gathers designer controls into arrays that code can
' index, gives a picture box a bitmap it can draw on, sets up four AEC_GRID tables and removes one
' tab page. Set_Control_Cal runs the one-argument grid setups, which fix the headers, widths and
' row counts. The three-argument Set_Grid_KuiSeko then shows only the rows that apply to one case
' and sizes the grid to fit them. Get_Grid_KuiSeko_Data reads the same eleven rows back into
' Include.Eltenia.kuk, one array entry per grid column, so the row order in the setup and in the
' read must stay matched.
Partial Public Class frmTabCal
	Inherits System.Windows.Forms.Form

	Public Sub Set_Control_Cal()

		' VB array bounds are upper indices, so these arrays hold 5 and 6 buttons. Each slot is
		' filled below with a designer control, so code can loop over the buttons by index.
		Opt_gm050 = New System.Windows.Forms.RadioButton(4) {}
		Opt_gm051 = New System.Windows.Forms.RadioButton(5) {}

		Opt_gm050(0) = Opt_gm0500
		Opt_gm050(1) = Opt_gm0501
		Opt_gm050(2) = Opt_gm0502
		Opt_gm050(3) = Opt_gm0503
		Opt_gm050(4) = Opt_gm0504
		Opt_gm051(0) = Opt_gm0520
		Opt_gm051(1) = Opt_gm0521
		Opt_gm051(2) = Opt_gm0522
		Opt_gm051(3) = Opt_gm0523
		Opt_gm051(4) = Opt_gm0524
		Opt_gm051(5) = Opt_gm0525

		' Opt_gm090 gets 35 slots (0 to 34), Chk_gm090 five and Txt_gm090 two.
		Opt_gm090 = New System.Windows.Forms.RadioButton(34) {}
		Chk_gm090 = New System.Windows.Forms.CheckBox(4) {}
		Txt_gm090 = New System.Windows.Forms.TextBox(1) {}

		Opt_gm090(0) = Opt_gm0900
		Opt_gm090(1) = Opt_gm0901
		Opt_gm090(2) = Opt_gm0902
		Opt_gm090(3) = Opt_gm0903
		Opt_gm090(4) = Opt_gm0904
		Opt_gm090(5) = Opt_gm0905
		Opt_gm090(6) = Opt_gm0906
		Opt_gm090(7) = Opt_gm0907
		Opt_gm090(8) = Opt_gm0908
		Opt_gm090(9) = Opt_gm0909
		Opt_gm090(10) = Opt_gm0910
		Opt_gm090(11) = Opt_gm0911
		Opt_gm090(12) = Opt_gm0912
		Opt_gm090(13) = Opt_gm0913
		Opt_gm090(14) = Opt_gm0914
		Opt_gm090(15) = Opt_gm0915
		Opt_gm090(16) = Opt_gm0916
		Opt_gm090(17) = Opt_gm0917
		Opt_gm090(18) = Opt_gm0918
		Opt_gm090(19) = Opt_gm0919
		Opt_gm090(20) = Opt_gm0920
		Opt_gm090(21) = Opt_gm0921
		Opt_gm090(22) = Opt_gm0922
		Opt_gm090(23) = Opt_gm0923
		Opt_gm090(24) = Opt_gm0924
		Opt_gm090(25) = Opt_gm0925
		Opt_gm090(26) = Opt_gm0926
		Opt_gm090(27) = Opt_gm0927
		Opt_gm090(28) = Opt_gm0928
		Opt_gm090(29) = Opt_gm0929
		Opt_gm090(30) = Opt_gm0930
		Opt_gm090(31) = Opt_gm0931
		Opt_gm090(32) = Opt_gm0932
		Opt_gm090(33) = Opt_gm0933
		Opt_gm090(34) = Opt_gm0934

		Txt_gm090(0) = Txt_gm0900
		Txt_gm090(1) = Txt_gm0901

		Chk_gm090(0) = Chk_gm0900
		Chk_gm090(1) = Chk_gm0901
		Chk_gm090(2) = Chk_gm0902
		Chk_gm090(3) = Chk_gm0903
		Chk_gm090(4) = Chk_gm0904

		Pic_gm090 = New PictureBox(0) {}
		Pic_bm090 = New Graphics(0) {}

		Pic_gm090(0) = Pic_gm0900
		' The bitmap takes its size from the client rectangle at this moment, so this must run
		' after the picture box has its final size. Anything drawn through Pic_bm090(0) then goes
		' onto the image the box displays.
		Pic_gm090(0).Image = New Bitmap(Pic_gm090(0).ClientRectangle.Width, Pic_gm090(0).ClientRectangle.Height)
		Pic_bm090(0) = Graphics.FromImage(Pic_gm090(0).Image)


		Set_Grid_CalJoken(GridofCalJoken)
		Set_Grid_KuiSeko(GridofKuiSeko)
		Set_Grid_KuiTob(GridofKuiTob)
		'計算規定
		Set_Grid_D_Pos(GridofD_Pos)

		'せん断抵抗計算は作らない！
		Tab_C007.TabPages.Remove(Tab_P074)
	End Sub

	''' <summary>
	''' 設計震度 1行 × 11列。列0 は使わない、列1 は杭本数指定の画像（チェック）、列2 は杭本数の画面を開くボタン。
	''' 鋼管系（ssw = 2）は列3～5、他は列6～10 を Set_Grid_CalJoken_Data が表示する。
	''' </summary>
	Private Sub Set_Grid_CalJoken(ByVal Grid As AEC_GRID)
		Set_Grid_Cols(Grid, {"", "杭本数の指定", "杭本数", "設計水平震度", "kh", "設計震度の算定", "設計震度", "kh", "地域別震度", "地盤種別係数", "重要度係数"},
					  {20, 60, 80, 230, 95, 122, 127, 80}, {"", "", "", "", "#0.000", "", "", "#0.000"}, 1, 26)
		Grid.ColumnHeadersHeight = 44
		Grid.Set_GridofCol_Image(1)
		Grid.Set_GridofCol_Button(2, "杭本数")
		Grid.Set_GridofCol_ComboBox(3, "直接入力|加速度応答スペクトルより計算")
		Grid.Set_GridofCol_Button(5, "算定")
		Grid.Set_GridofCol_ComboBox(6, "直接入力|係数より計算")
		Grid.RowHeadersVisible = False
		Grid.AEC_LineMenuFlag = True
	End Sub

	''' <summary>支持力の施工条件 11行 × 3列（杭列）。表示する行は打設工法で決まる（3引数の Set_Grid_KuiSeko）。</summary>
	Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID)
		Grid.RowHeadersWidth = 230
		Set_Grid_Cols(Grid, {"1列目", "2列目", "3列目"}, {75}, {""}, 11, 21,
					  {"杭先端のN値 N1", "平均N値 N2", "補正係数", "係数 a", "先端N値 N", "先端N値（砂層）", "先端N値（砂礫層）",
					   "一軸圧縮強さ qu", "補正係数", "先端N値", "先端N値"})
		Grid.AEC_LineMenuFlag = True
	End Sub

	''' <summary>杭頭部 11行 × 3列（杭列）。行0（杭長）は表示しない。</summary>
	Private Sub Set_Grid_KuiTob(ByVal Grid As AEC_GRID)
		Grid.RowHeadersWidth = 235
		Set_Grid_Cols(Grid, {"1列目", "2列目", "3列目"}, {75}, {""}, 11, 21,
					  {"杭長(埋込長含む)(m)", "押し込み有効高(m)", "引き抜き有効高(m)", "押し抜き鉄筋比", "引き抜き鉄筋比", "鉄筋比",
					   "有効高さ", "せん断抵抗面積", "リブ枚数", "プレート長", "プレート幅"})
		Grid.AEC_LineMenuFlag = True
	End Sub

	''' <summary>断面力算出位置 11行（pD.Dp）× 3列（杭列）。行番号は Set_Grid_D_Pos_Data が付ける。</summary>
	Private Sub Set_Grid_D_Pos(ByVal Grid As AEC_GRID)
		Grid.RowHeadersWidth = 45
		Set_Grid_Cols(Grid, {"1列目", "2列目", "3列目"}, {75}, {"#0.000"}, 11, 20)
		' The height covers the header, all 11 rows of 20 and 2 more, so every row fits without
		' scrolling.
		Grid.Height = Grid.ColumnHeadersHeight + 11 * 20 + 2
	End Sub

	''' <summary>
	''' illnum counts the rows this case shows. For Index 2 the rows also depend on p, and p values
	''' 4 or 6 hide the whole grid and return early. An Index outside 1 to 5, or Index 2 with p
	''' outside 1 to 6, leaves illnum at 0 and every row hidden.
	''' </summary>
	Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)

		Dim gh As Single
		Dim gw As Single
		Dim I As Integer
		Dim illnum As Integer

		Grid.BorderStyle = BorderStyle.None
		gw = Grid.RowHeadersWidth
		gh = Grid.ColumnHeadersHeight

		Grid.Visible = True

		Select Case Index
			Case 1, 4
				illnum = 3
			Case 2
				Select Case p
					Case 1
						illnum = 2
					Case 2, 3, 5
						illnum = 1
					Case 4, 6
						Grid.Visible = False
						Exit Sub
				End Select
			Case 3
				illnum = 2
			Case 5
				illnum = 1
		End Select

		For I = 0 To Grid.Columns.Count - 1
			Grid.Columns(I).Width = 75
		Next

		' Every row is hidden first and only the chosen ones are shown again, so rows shown by an
		' earlier call do not stay visible.
		For I = 0 To Grid.RowCount - 1
			Grid.Rows(I).Height = 21
			Grid.Rows(I).Visible = False
		Next

		' The width is the row-header width plus three 75-wide columns.
		gw = gw + Grid.Columns(0).Width * 3

		' Example: Index 3 gives illnum 2, so the height is header + 21 × 2 + 21. The extra 21 is
		' added on top of the visible rows.
		gh = gh + (Grid.Rows(0).Height * illnum + 21)

		Grid.TopLeftHeaderCell.Value = "法線直角方向　"

		Select Case Index
			Case 1, 4
				Grid.Rows(0).Visible = True
				Grid.Rows(1).Visible = True
				Grid.Rows(2).Visible = True
			Case 2
				Select Case p
					Case 1
						Grid.Rows(3).Visible = True
						Grid.Rows(4).Visible = True
					Case 2
						Grid.Rows(5).Visible = True
					Case 3
						Grid.Rows(6).Visible = True
					Case 5
						Grid.Rows(7).Visible = True
				End Select
			Case 3
				Grid.Rows(8).Visible = True
				Grid.Rows(9).Visible = True
			Case 5
				Grid.Rows(10).Visible = True
		End Select

		Grid.Width = gw
		Grid.Height = gh

		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
	End Sub

	''' <summary>
	''' EndEdit first commits a cell that is still being edited, so its text gets read. The loop
	''' runs kjk.k_n times, so k_n must not exceed the grid's three columns. All eleven rows are
	''' read, hidden ones too, and Val turns empty or non-numeric text into 0.
	''' </summary>
	Public Sub Get_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID)

		Dim ch As Integer

		'データグリッドの中身が編集中なら強制確定

		Grid.EndEdit()

		'工事寸法データ
		For ch = 0 To Include.Eltenia.kjk.k_n - 1
			'開削の位置に合わせた入力
			'基本型
			Include.Eltenia.kuk.u_n1(ch) = Val(Grid.Rows(0).Cells(ch).Value)
			Include.Eltenia.kuk.u_n2(ch) = Val(Grid.Rows(1).Cells(ch).Value)
			Include.Eltenia.kuk.u_a1(ch) = Val(Grid.Rows(2).Cells(ch).Value)
			'控え杭
			Include.Eltenia.kuk.nk_kr(ch) = Val(Grid.Rows(3).Cells(ch).Value)
			'控え杭(中間杭)
			Include.Eltenia.kuk.nk_kn(ch) = Val(Grid.Rows(4).Cells(ch).Value)
			'腹起し付受金具
			Include.Eltenia.kuk.nk_n1(ch) = Val(Grid.Rows(5).Cells(ch).Value)
			' Rows 5 and 6 are each shown alone, by Index 2 with p 2 or p 3.
			Include.Eltenia.kuk.nk_n2(ch) = Val(Grid.Rows(6).Cells(ch).Value)
			'簡易快適工法 控え杭をワイヤロープで補強
			Include.Eltenia.kuk.nk_qu(ch) = Val(Grid.Rows(7).Cells(ch).Value)
			'逆切梁の位置
			Include.Eltenia.kuk.ng_it(ch) = Val(Grid.Rows(8).Cells(ch).Value)
			' Rows 8 and 9 are the pair that Index 3 shows.
			Include.Eltenia.kuk.ng_nn(ch) = Val(Grid.Rows(9).Cells(ch).Value)
			'H29形短尺ブラケット
			Include.Eltenia.kuk.nk_kn_29(ch) = Val(Grid.Rows(10).Cells(ch).Value)

		Next ch
	End Sub
End Class
